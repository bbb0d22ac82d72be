' Holds the type, date-range and date-mode filter for the interactions data list and converts it
' to a DataFormItem of named request parameters. It has no site mode or status, and its builder
' writes four keys, each the property name as a literal string. Callers set the properties they
' need, and the builder leaves out unset Nullable values by boxing them to Nothing.
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports System.CodeDom.Compiler
Imports System.Reflection

Namespace DataLists.Constituent
    <Serializable()> _
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentInteractionsListFilterData
        Public Enum DATEFILTERVALUES
            All = 0
            This_Year = 1
            This_Quarter = 2
            This_Month = 3
            This_Week = 4
            Next_Week = 5
            Next_Month = 6
            Next_Quarter = 7
            Next_Year = 8
            Specific_Date_Range = 9
        End Enum

        Private _TYPEFILTER As Nullable(Of Guid)
        Private _STARTDATE As Nullable(Of Date)
        Private _ENDDATE As Nullable(Of Date)
        ''' <summary>
        ''' Defaults to All (0). Because it is an enum, it always boxes to a non-null value in the
        ''' builder.
        ''' </summary>
        Private _DATEFILTER As DATEFILTERVALUES = DATEFILTERVALUES.All

        Public Property TYPEFILTER() As Nullable(Of Guid)
            Get
                Return _TYPEFILTER
            End Get
            Set(ByVal value As Nullable(Of Guid))
                _TYPEFILTER = value
            End Set
        End Property
        Public Property STARTDATE() As Nullable(Of Date)
            Get
                Return _STARTDATE
            End Get
            Set(ByVal value As Nullable(Of Date))
                _STARTDATE = value
            End Set
        End Property
        Public Property ENDDATE() As Nullable(Of Date)
            Get
                Return _ENDDATE
            End Get
            Set(ByVal value As Nullable(Of Date))
                _ENDDATE = value
            End Set
        End Property
        Public Property DATEFILTER() As DATEFILTERVALUES
            Get
                Return _DATEFILTER
            End Get
            Set(ByVal value As DATEFILTERVALUES)
                _DATEFILTER = value
            End Set
        End Property


        ''' <summary>
        ''' Friend builder for the request parameters. TYPEFILTER, STARTDATE and ENDDATE box to
        ''' Nothing when they have no value; DATEFILTER always has one. Returns Nothing rather than
        ''' an item with a missing or empty Values collection.
        ''' </summary>
        Friend Function BuildDataFormItemForFilter() As DataFormItem
            Dim item As New DataFormItem
            Dim value As Object = Nothing

            value = Me.TYPEFILTER
            item.SetValueIfNotNull("TYPEFILTER", value)
            ' The dates go out whenever they are set, independent of DATEFILTER.
            value = Me.STARTDATE
            item.SetValueIfNotNull("STARTDATE", value)
            value = Me.ENDDATE
            item.SetValueIfNotNull("ENDDATE", value)
            value = Me.DATEFILTER
            item.SetValueIfNotNull("DATEFILTER", value)

            If (item.Values Is Nothing) OrElse (item.Values.Count = 0) Then
                item = Nothing
            End If
            Return item
        End Function
    End Class
End Namespace
