' Holds optional filter values for the committed batches list and packs them into the DataFormItem
' that CommittedBatchesList2.GetRows assigns as request parameters. Each property is copied into
' an Object and offered to SetValueIfNotNull under its field name. The method returns Nothing when
' the form ends up with no values.
Namespace DataLists.TopLevel


    <Serializable(), System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class CommittedBatchesList2FilterData

        ''' <summary>
        ''' Each member's numeric value equals the day count in its name. The field default of 7 is
        ''' Last_7_Days.
        ''' </summary>
        Public Enum NUMDAYSVALUES
            Last_7_Days = 7
            Last_30_Days = 30
        End Enum

        Public Enum SITEFILTERMODEVALUES
            All_Sites = 0
            My_Site = 1
            My_SiteS_Branch = 2
            Selected_Sites = 3
        End Enum

        Private _BATCHDESIGN As System.Nullable(Of System.Guid)
        Private _CATEGORY As String
        Private _NUMDAYS As NUMDAYSVALUES = 7
        ''' <summary>
        ''' Starts as False, not as an empty Nullable, so a new filter offers a non-Nothing value
        ''' here unless the caller sets it to Nothing.
        ''' </summary>
        Private _INCLUDEDELETED As System.Nullable(Of Boolean) = False
        ''' <summary>
        ''' 0 is All_Sites.
        ''' </summary>
        Private _SITEFILTERMODE As SITEFILTERMODEVALUES = 0

        Public Property BATCHDESIGN() As System.Nullable(Of System.Guid)
            Get
                Return Me._BATCHDESIGN
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                Me._BATCHDESIGN = value
            End Set
        End Property


        Public Property CATEGORY() As String
            Get
                Return Me._CATEGORY
            End Get
            Set(ByVal value As String)
                Me._CATEGORY = value
            End Set
        End Property


        Public Property NUMDAYS() As NUMDAYSVALUES
            Get
                Return Me._NUMDAYS
            End Get
            Set(ByVal value As NUMDAYSVALUES)
                Me._NUMDAYS = value
            End Set
        End Property


        Public Property INCLUDEDELETED() As System.Nullable(Of Boolean)
            Get
                Return Me._INCLUDEDELETED
            End Get
            Set(ByVal value As System.Nullable(Of Boolean))
                Me._INCLUDEDELETED = value
            End Set
        End Property


        Public Property SITEFILTERMODE() As SITEFILTERMODEVALUES
            Get
                Return Me._SITEFILTERMODE
            End Get
            Set(ByVal value As SITEFILTERMODEVALUES)
                Me._SITEFILTERMODE = value
            End Set
        End Property


        ''' <summary>
        ''' Boxing an empty Nullable yields Nothing, while the enum properties always box to a
        ''' value. So value is Nothing for BATCHDESIGN with no value or CATEGORY left as Nothing,
        ''' but never for NUMDAYS or SITEFILTERMODE.
        ''' </summary>
        Friend Function BuildDataFormItemForFilter() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim df As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim value As Object

            value = Me.BATCHDESIGN
            df.SetValueIfNotNull("BATCHDESIGN", value)

            value = Me.CATEGORY
            df.SetValueIfNotNull("CATEGORY", value)

            value = Me.NUMDAYS
            df.SetValueIfNotNull("NUMDAYS", value)

            value = Me.INCLUDEDELETED
            df.SetValueIfNotNull("INCLUDEDELETED", value)

            value = Me.SITEFILTERMODE
            df.SetValueIfNotNull("SITEFILTERMODE", value)

            ' Returning Nothing instead of an empty form lets GetRows assign the result straight
            ' to request.Parameters.
            If (df.Values Is Nothing) OrElse (df.Values.Count = 0) Then Return Nothing

            Return df
        End Function

    End Class
End Namespace
