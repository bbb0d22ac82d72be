' Defines a workflow activity for the site edit form that loads a site record by id and writes
' bound argument values onto it. ExecuteDataFormLoad obtains SiteEditFormData from the web API
' client, and AssignValuesToFormData copies the six bound fields onto it. The catalog spec
' properties give fixed text identical to that of SiteEditFormLoad and SiteEditFormSave.
#Region " Imports"

Imports System.Activities
Imports System.CodeDom.Compiler

Imports System.ComponentModel
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Site

#End Region

#Region " SiteEditForm "

Namespace EditForms.Site
''' <summary>
''' Uses the general edit form designer, unlike the separate Load and Save activities for this form,
''' which name their own designers.
''' </summary>
<GeneratedCodeAttribute("SyneTro", "2010.7.1.0")>
<Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormDesigner))>
<ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "SiteEditForm")>
Public NotInheritable Class SiteEditForm
    Inherits EditForm(Of SiteEditFormData)

#Region " Properties "

#Region " NAME "

    Public Property NAME As InArgument(Of System.String)

#End Region
#Region " SHORTNAME "

    Public Property SHORTNAME As InArgument(Of System.String)

#End Region
#Region " SITEID "

    Public Property SITEID As InArgument(Of System.String)

#End Region
#Region " ACRONYM "

    Public Property ACRONYM As InArgument(Of System.String)

#End Region
#Region " SITETYPECODEID "

    ''' <summary>
    ''' Nullable Guid, so a bound expression yielding Nothing clears the code reference instead of
    ''' leaving it as it was.
    ''' </summary>
    Public Property SITETYPECODEID As InArgument(Of System.Nullable(Of System.Guid))

#End Region
#Region " DESCRIPTION "

    Public Property DESCRIPTION As InArgument(Of System.String)

#End Region

#End Region

#Region " Methods "

    Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As SiteEditFormData)
        ' Six guarded copies in the same form: an unbound argument is skipped and keeps fd's
        ' current value, so binding only SHORTNAME to "HQ" changes that one field and nothing
        ' else.
        If NAME.Expression IsNot Nothing Then
            fd.NAME = NAME.Get(context)
        End If

        If SHORTNAME.Expression IsNot Nothing Then
            fd.SHORTNAME = SHORTNAME.Get(context)
        End If

        If SITEID.Expression IsNot Nothing Then
            fd.SITEID = SITEID.Get(context)
        End If

        If ACRONYM.Expression IsNot Nothing Then
            fd.ACRONYM = ACRONYM.Get(context)
        End If

        If SITETYPECODEID.Expression IsNot Nothing Then
            fd.SITETYPECODEID = SITETYPECODEID.Get(context)
        End If

        If DESCRIPTION.Expression IsNot Nothing Then
            fd.DESCRIPTION = DESCRIPTION.Get(context)
        End If

    End Sub

    Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As SiteEditFormData
        ' The Global qualification reaches the web API client's SiteEditForm, which the bare name
        ' would not, because inside this class it resolves to the activity itself. LoadData
        ' receives the provider and record id unchanged.
        Dim fd As SiteEditFormData = Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Site.SiteEditForm.LoadData(provider, recordId)
        Return fd
    End Function

#End Region

#Region " Catalog Spec Properties "

    Public Overrides ReadOnly Property CatalogSpecName As String
        Get
            Return "Site Edit Form"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
        Get
            Return "Edit an existing site's name and description"
        End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
        Get
            Return "Site"
        End Get
    End Property

#End Region

End Class

End Namespace
#End Region
