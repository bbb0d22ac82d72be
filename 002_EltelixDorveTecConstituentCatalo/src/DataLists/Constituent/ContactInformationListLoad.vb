' Workflow activity that loads the contact information data list for a constituent through the web
' API client. GetDataListRows reads ContextRecordId and the ContactInformationListFilterData
' argument from the activity context, passes both with the provider to
' ContactInformationList.GetRows, and returns the resulting rows. The filter is the type that
' ContactInformationListFilterAssignValues fills. The catalog properties supply fixed name,
' description and record type strings.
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
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.datalistspecToolbox.png", "ContactInformationList (Load)")> _
<Designer(GetType(DataListLoadDesigner))> _
Public NotInheritable Class ContactInformationListLoad
	Inherits DataListLoad(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.DataLists.Constituent.ContactInformationListRow)

    Public Property ContextRecordId As InArgument(Of String)
    Public Property FilterData As InArgument(Of ContactInformationListFilterData)

    ''' <summary>
    ''' The two arguments are read one after the other, then a single GetRows call does the work.
    ''' The include flags in p2 reach GetRows exactly as they were set upstream, with no defaults
    ''' applied in this method.
    ''' </summary>
    Protected Overrides Function GetDataListRows(provider As DorveTecWebServiceProvider, activityContext As CodeActivityContext) As ContactInformationListRow()
        Dim p1 As String = Me.ContextRecordId.Get(activityContext)
        Dim p2 As ContactInformationListFilterData = Me.FilterData.Get(activityContext)
        Return ContactInformationList.GetRows(provider, p1, p2)
    End Function

    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Contact Information List"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "This datalist returns all contact information for a constituent."
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
        Get
            Return "Constituent"
        End Get
    End Property

End Class
End Namespace
