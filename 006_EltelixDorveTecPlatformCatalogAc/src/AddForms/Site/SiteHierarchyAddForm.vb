' Defines the site hierarchy add form activity and its assign-values companion, both over
' SiteHierarchyAddFormData. They mirror the site add form's six arguments and bound-only mapping.
' The difference is that the load passes contextRecordId on to the provider call, and the context
' record type is "Site", so the form is opened against an existing site record. The load-only and
' save activities live in their own files and repeat this class's catalog spec values.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.Site
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.Site


   ''' <summary>
   ''' Full add-form activity for the hierarchy form, listed in the toolbox as
   ''' "SiteHierarchyAddForm" and drawn with AddFormDesigner.
   ''' </summary>
   <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
   <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "SiteHierarchyAddForm")> _
   <Designer(GetType(AddFormDesigner))> _
   Public NotInheritable Class SiteHierarchyAddForm
      Inherits Workflow.CatalogActivities.AddForm(Of SiteHierarchyAddFormData)


#Region "generated properties"

      ''' <summary>
      ''' Arguments match SiteHierarchyAddFormData fields by name. Any argument left unbound leaves
      ''' its field as it was.
      ''' </summary>
      Public Property [NAME] As InArgument(Of String)

      Public Property [SHORTNAME] As InArgument(Of String)

      Public Property [SITEID] As InArgument(Of String)

      Public Property [ACRONYM] As InArgument(Of String)

      ''' <summary>
      ''' Nullable Guid. A bound expression that yields Nothing clears the site type in fd rather
      ''' than skipping it.
      ''' </summary>
      Public Property [SITETYPECODEID] As InArgument(Of System.Nullable(Of Guid))

      Public Property [DESCRIPTION] As InArgument(Of String)

#End Region

      '''<summary>Maps values in class properties to data fields of SiteHierarchyAddFormData.</summary>
      Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As SiteHierarchyAddFormData)
         ' Only arguments with a bound Expression are copied. A bound one that yields Nothing or
         ' an empty string still overwrites. Example: with only SITEID bound to "S-01", fd.SITEID
         ' becomes "S-01" and the other five fields keep their current values.
         If Me.[NAME].Expression IsNot Nothing Then
            fd.[NAME] = [NAME].Get(context)
         End If
         If Me.[SHORTNAME].Expression IsNot Nothing Then
            fd.[SHORTNAME] = [SHORTNAME].Get(context)
         End If
         If Me.[SITEID].Expression IsNot Nothing Then
            fd.[SITEID] = [SITEID].Get(context)
         End If
         If Me.[ACRONYM].Expression IsNot Nothing Then
            fd.[ACRONYM] = [ACRONYM].Get(context)
         End If
         If Me.[SITETYPECODEID].Expression IsNot Nothing Then
            fd.[SITETYPECODEID] = [SITETYPECODEID].Get(context)
         End If
         If Me.[DESCRIPTION].Expression IsNot Nothing Then
            fd.[DESCRIPTION] = [DESCRIPTION].Get(context)
         End If

      End Sub

      ''' <summary>
      ''' Unlike the site add form, this forwards contextRecordId, so LoadData receives the id of
      ''' the Site record the form is opened from.
      ''' </summary>
      Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As SiteHierarchyAddFormData
         Return Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.Site.SiteHierarchyAddForm.LoadData(provider, contextRecordId)
      End Function

      ''' <summary>
      ''' These catalog spec values are repeated in SiteHierarchyAddFormLoad and
      ''' SiteHierarchyAddFormSave, and all three must change together.
      ''' </summary>
      Public Overrides ReadOnly Property CatalogSpecName() As String
         Get
            Return "Site Hierarchy Add Form"
         End Get
      End Property

      Public Overrides ReadOnly Property CatalogSpecDescription() As String
         Get
            Return "Adds a new site to the site hierarchy."
         End Get
      End Property

      Public Overrides ReadOnly Property CatalogSpecRecordType() As String
         Get
            Return "Site"
         End Get
      End Property

      Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
         Get
            ' Non-empty, unlike SiteAddForm, because the form works in the context of a Site
            ' record.
            Return "Site"
         End Get
      End Property
   End Class


   ''' <summary>
   ''' Assign-values activity. It writes bound arguments onto the SiteHierarchyAddFormData passed
   ''' in, with no load or catalog spec of its own.
   ''' </summary>
   <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
   <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "SiteHierarchyAddForm (Assign Values)")> _
   Public NotInheritable Class SiteHierarchyAddFormAssignValues
      Inherits Workflow.CatalogActivities.FormDataAssignValues(Of SiteHierarchyAddFormData)

#Region "generated properties"

      Public Property [NAME] As InArgument(Of String)

      Public Property [SHORTNAME] As InArgument(Of String)

      Public Property [SITEID] As InArgument(Of String)

      Public Property [ACRONYM] As InArgument(Of String)

      Public Property [SITETYPECODEID] As InArgument(Of System.Nullable(Of Guid))

      Public Property [DESCRIPTION] As InArgument(Of String)

#End Region

      '''<summary>Maps values in class properties to data fields of SiteHierarchyAddFormData.</summary>
      Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As SiteHierarchyAddFormData)
         ' Same bound-only rule as SiteHierarchyAddForm, so fields with no bound argument keep
         ' whatever fd already holds.
         If Me.[NAME].Expression IsNot Nothing Then
            fd.[NAME] = [NAME].Get(context)
         End If
         If Me.[SHORTNAME].Expression IsNot Nothing Then
            fd.[SHORTNAME] = [SHORTNAME].Get(context)
         End If
         If Me.[SITEID].Expression IsNot Nothing Then
            fd.[SITEID] = [SITEID].Get(context)
         End If
         If Me.[ACRONYM].Expression IsNot Nothing Then
            fd.[ACRONYM] = [ACRONYM].Get(context)
         End If
         If Me.[SITETYPECODEID].Expression IsNot Nothing Then
            fd.[SITETYPECODEID] = [SITETYPECODEID].Get(context)
         End If
         If Me.[DESCRIPTION].Expression IsNot Nothing Then
            fd.[DESCRIPTION] = [DESCRIPTION].Get(context)
         End If

      End Sub

   End Class

End Namespace
