' Loads the rows of one server-side data list, named by a fixed spec Guid, and turns each row's
' string values into a typed BatchNumberingSchemeListRow. GetRows with only a provider builds a
' request through CreateRequest and hands it to the two-argument GetRows. That overload passes the
' provider, the shared row factory delegate and the request to DataListServices.GetListRows, which
' sends each row's string array through the delegate into the Friend row constructor. There is no
' filter step here, so the request is used as CreateRequest built it.
Imports System
Imports Eltelix.DorveTec.WebApi.Utilities
Imports Eltelix.DorveTec.WebAPI
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace DataLists.TopLevel

''' <summary>
''' Summary description for BatchNumberingSchemeList.
''' </summary>
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class BatchNumberingSchemeList

   ''' <summary>
   ''' Private, so the list is reached only through its shared members.
   ''' </summary>
   Private Sub New()
   End Sub

   Public Shared ReadOnly Property SpecId As Guid
      Get
         Return _specId
      End Get
   End Property

   ''' <summary>
   ''' Fixed Guid returned by SpecId; it goes into every request and into the column check in the
   ''' row constructor.
   ''' </summary>
   Private Shared ReadOnly _specId As Guid = New Guid("daafdc51-2c9c-4f38-8790-c775f88c9196")

   Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataListLoadRequest
      Return WebAPI.DataListServices.CreateDataListLoadRequest(provider, SpecId)
   End Function

   Private Shared Function CreateListRow(ByVal rowValues() As String) As BatchNumberingSchemeListRow
      Return New BatchNumberingSchemeListRow(rowValues)
   End Function

   Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider) As BatchNumberingSchemeListRow()
      Dim listRequest As ServiceProxy.DataListLoadRequest = CreateRequest(provider)
      Return GetRows(provider, listRequest)
   End Function

   Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataListLoadRequest) As BatchNumberingSchemeListRow()
      Return WebAPI.DataListServices.GetListRows(Of BatchNumberingSchemeListRow)(provider, _rowFactoryDelegate, request)
   End Function

   ''' <summary>
   ''' Built once, when the type's shared fields are initialized, from CreateListRow; every GetRows
   ''' call then reuses the same delegate.
   ''' </summary>
   Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of BatchNumberingSchemeListRow) = AddressOf CreateListRow
End Class

''' <summary>
''' Summary description for BatchNumberingSchemeListRow.
''' </summary>
<GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
<Serializable> _
Public NotInheritable Class BatchNumberingSchemeListRow

   ''' <summary>
   ''' Leaves ID as Guid.Empty and both strings as Nothing.
   ''' </summary>
   Public Sub New()
   End Sub

   ''' <summary>
   ''' Maps a positional string array after the column check has seen it: index 0 is parsed to a
   ''' Guid, and indexes 1 and 2 are kept as given, so the list's column order must match this
   ''' mapping.
   ''' </summary>
   Friend Sub New(ByVal dataListRowValues() As String)
      WebAPI.DataListServices.ValidateDataListOutputColumnCount(2, dataListRowValues, BatchNumberingSchemeList.SpecId)
      Me.ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
      Me.NAME = dataListRowValues(1)
      Me.NEXTBATCHNUMBER = dataListRowValues(2)
   End Sub

   Public Property ID As Guid

   Public Property NAME As String

   Public Property NEXTBATCHNUMBER As String
End Class

End Namespace
