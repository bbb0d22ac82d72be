' Holds the site filter mode and an optional record type Guid for ExportDefinitionDataList and
' packs them into the DataFormItem used as its request parameters. The method returns Nothing when
' the form ends up with no values.
Namespace DataLists.TopLevel


    <Serializable(), System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ExportDefinitionDataListFilterData

        Public Enum SITEFILTERMODEVALUES
            All_Sites = 0
            My_Site = 1
            My_SiteS_Branch = 2
            Selected_Sites = 3
        End Enum

        ''' <summary>
        ''' Defaults to 0, which is All_Sites. Being an enum, it never boxes to Nothing, unlike
        ''' RECORDTYPEID when it has no value.
        ''' </summary>
        Private _SITEFILTERMODE As SITEFILTERMODEVALUES = 0
        Private _RECORDTYPEID As System.Nullable(Of System.Guid)

        Public Property SITEFILTERMODE() As SITEFILTERMODEVALUES
            Get
                Return Me._SITEFILTERMODE
            End Get
            Set(ByVal value As SITEFILTERMODEVALUES)
                Me._SITEFILTERMODE = value
            End Set
        End Property


        Public Property RECORDTYPEID() As System.Nullable(Of System.Guid)
            Get
                Return Me._RECORDTYPEID
            End Get
            Set(ByVal value As System.Nullable(Of System.Guid))
                Me._RECORDTYPEID = value
            End Set
        End Property


        Friend Function BuildDataFormItemForFilter() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim df As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim value As Object

            value = Me.SITEFILTERMODE
            df.SetValueIfNotNull("SITEFILTERMODE", value)

            value = Me.RECORDTYPEID
            df.SetValueIfNotNull("RECORDTYPEID", value)

            ' Returning Nothing for a form without values lets the caller assign the result
            ' straight to request.Parameters.
            If (df.Values Is Nothing) OrElse (df.Values.Count = 0) Then Return Nothing

            Return df
        End Function

    End Class
End Namespace
