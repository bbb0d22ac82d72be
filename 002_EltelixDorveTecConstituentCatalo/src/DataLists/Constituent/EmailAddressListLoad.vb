' Workflow activity that loads the email address data list for a constituent through the web API
' client. GetDataListRows evaluates the single ContextRecordId argument, passes it with the
' provider to EmailAddressList.GetRows, and returns that array as is. There is no filter argument,
' so every call for a given record ID makes the same request. The catalog properties return fixed
' descriptive strings.
Option Strict On
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.CodeDom.Compiler
Imports System.Activities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.Constituent


Namespace DataLists.Constituent
<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "EmailAddressList (Load)")> _
<Designer(GetType(DataListLoadDesigner))> _
Public NotInheritable Class EmailAddressListLoad
	Inherits DataListLoad(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.Constituent.EmailAddressListRow)

    Public Property ContextRecordId As InArgument(Of String)

    ''' <summary>
    ''' The context record ID is the only value taken from the workflow. Any checking of it,
    ''' including the case where it is unbound and reads as Nothing, is left to GetRows.
    ''' </summary>
    Protected Overrides Function GetDataListRows(provider As DorveTecWebServiceProvider, activityContext As CodeActivityContext) As EmailAddressListRow()
        Dim p1 As String = Me.ContextRecordId.Get(activityContext)
        Return EmailAddressList.GetRows(provider, p1)
    End Function

    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Email Address List"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "This datalist returns all email addresses for a constituent."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
        Get
            Return "Constituent"
        End Get
    End Property

End Class
End Namespace
