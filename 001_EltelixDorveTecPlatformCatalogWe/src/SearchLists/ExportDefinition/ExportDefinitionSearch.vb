' Runs the export definition search list. ExportDefinitionSearchForm creates a load request for
' its fixed spec ID, attaches a filter built from ExportDefinitionSearchFormFilterData when one is
' given, and returns the matching record IDs from SearchListServices. Callers can pass a filter
' object. They can also take the request from CreateRequest, change it, and hand it to the request
' overload of GetIDs.
Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.WebAPI

Namespace SearchLists.ExportDefinition
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class ExportDefinitionSearchForm
        ''' <summary>
        ''' Identifies which search list the service loads, and every request this class creates
        ''' uses it.
        ''' </summary>
        Private Shared ReadOnly _specId As New Guid("ceab2d31-a022-4688-b605-dd5d9c6f2c29")

        ''' <summary>
        ''' Private, so the class is never instantiated and is used only through its shared members.
        ''' </summary>
        Private Sub New()
        End Sub

        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property

        Public Shared Function CreateRequest(provider As DorveTecWebServiceProvider) As SearchListLoadRequest
            Return SearchListServices.CreateSearchListLoadRequest(provider, SpecId)
        End Function

        Public Shared Function GetIDs(ByVal provider As DorveTecWebServiceProvider,
                                      ByVal filter As ExportDefinitionSearchFormFilterData) As String()
            Dim request As SearchListLoadRequest = CreateRequest(provider)
            ' A Nothing filter leaves request.Filter as CreateSearchListLoadRequest set it. A
            ' filter with no values assigns Nothing, because BuildDataFormItemForFilter returns
            ' Nothing in that case.
            If Not filter Is Nothing Then
                request.Filter = filter.BuildDataFormItemForFilter()
            End If
            Return GetIDs(provider, request)
        End Function

        Public Shared Function GetIDs(ByVal provider As DorveTecWebServiceProvider,
                                      ByVal request As SearchListLoadRequest) As String()
            Return SearchListServices.GetSearchResultIDs(provider, request)
        End Function

    End Class

    <Serializable()>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class ExportDefinitionSearchFormFilterData

        Public Property NAME As String
        Public Property RECORDTYPEID As Guid?
        Public Property SITEID As Guid?
        ''' <summary>
        ''' These three flags default to False rather than Nothing, so they are passed as False
        ''' unless a caller sets them to Nothing.
        ''' </summary>
        Public Property CONSOLIDATEDRECEIPTS As Boolean? = False
        Public Property RECORDTYPENAME As String
        Public Property MARKETING As Boolean? = False
        Public Property HASVIEWDATAFORMTEMPLATE As Boolean? = False

        Friend Function BuildDataFormItemForFilter() As XmlTypes.DataForms.DataFormItem
            Dim item As New XmlTypes.DataForms.DataFormItem
            Dim fieldValue As Object = Nothing

            fieldValue = Me.NAME
            item.SetValueIfNotNull("NAME", fieldValue)

            ' A Guid? without a value boxes to Nothing when it is stored in the Object variable,
            ' so an unset ID reaches SetValueIfNotNull as a null reference.
            fieldValue = Me.RECORDTYPEID
            item.SetValueIfNotNull("RECORDTYPEID", fieldValue)

            fieldValue = Me.SITEID
            item.SetValueIfNotNull("SITEID", fieldValue)

            fieldValue = Me.CONSOLIDATEDRECEIPTS
            item.SetValueIfNotNull("CONSOLIDATEDRECEIPTS", fieldValue)

            fieldValue = Me.RECORDTYPENAME
            item.SetValueIfNotNull("RECORDTYPENAME", fieldValue)

            fieldValue = Me.MARKETING
            item.SetValueIfNotNull("MARKETING", fieldValue)

            fieldValue = Me.HASVIEWDATAFORMTEMPLATE
            item.SetValueIfNotNull("HASVIEWDATAFORMTEMPLATE", fieldValue)

            If item.Values Is Nothing OrElse item.Values.Count = 0 Then
                Return Nothing
            End If
            Return item
        End Function

    End Class

End Namespace
