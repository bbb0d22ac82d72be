' Runs the KPI type search list. KPITypeSearch creates a request for its fixed spec ID, attaches
' the item built by KPITypeSearchFilterData when a filter is given, and returns the matching IDs
' from SearchListServices. Besides a name and a context record type, the filter carries a goal
' type code taken from a nested enum.
Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.WebAPI

Namespace SearchLists.KPIType
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class KPITypeSearch
        Private Shared ReadOnly _specId As New Guid("E4AA5EE7-4F1D-4307-AE75-A4BF18A0D7D3")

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
                                      ByVal filter As KPITypeSearchFilterData) As String()
            Dim request As SearchListLoadRequest = CreateRequest(provider)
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
    Public NotInheritable Class KPITypeSearchFilterData

        Public Property NAME As String
        Public Property CONTEXTRECORDTYPEID As Guid?
        ''' <summary>
        ''' Not nullable, so it always holds a value. A new filter has GOALTYPECODE = Money (0),
        ''' which is the enum's default.
        ''' </summary>
        Public Property GOALTYPECODE As GOALTYPECODEVALUES

        Public Enum GOALTYPECODEVALUES As Integer
            Money = 0
            Number = 1
            Percent = 2
        End Enum

        Friend Function BuildDataFormItemForFilter() As XmlTypes.DataForms.DataFormItem
            Dim item As New XmlTypes.DataForms.DataFormItem
            Dim fieldValue As Object = Nothing

            fieldValue = Me.NAME
            item.SetValueIfNotNull("NAME", fieldValue)

            fieldValue = Me.CONTEXTRECORDTYPEID
            item.SetValueIfNotNull("CONTEXTRECORDTYPEID", fieldValue)

            ' The enum value boxes to a non-null object, so unlike NAME and CONTEXTRECORDTYPEID it
            ' is passed on every call. A filter with nothing set still hands GOALTYPECODE = Money
            ' to the item.
            fieldValue = Me.GOALTYPECODE
            item.SetValueIfNotNull("GOALTYPECODE", fieldValue)

            ' Returning Nothing here lets GetIDs set the request's Filter to Nothing.
            If item.Values Is Nothing OrElse item.Values.Count = 0 Then
                Return Nothing
            End If
            Return item
        End Function

    End Class

End Namespace
