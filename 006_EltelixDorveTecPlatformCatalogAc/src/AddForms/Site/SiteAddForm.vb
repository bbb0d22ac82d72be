' Defines three workflow activities for the site add form, all built on SiteAddFormData.
' SiteAddForm has six input arguments, a load override that gets SiteAddFormData through the web
' service provider, and a mapping that copies only bound arguments into form data.
' SiteAddFormAssignValues does the same copy on data passed to it, with no load and no catalog
' spec values. SiteAddFormLoad only loads. Both loading classes call LoadData with the provider
' alone, so contextRecordId goes unused and the context record type is empty.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.Site
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.Site


   ''' <summary>
   ''' Full add-form activity. The toolbox attribute lists it as "SiteAddForm" with the save-and-new
   ''' icon, and the designer attribute binds it to AddFormDesigner.
   ''' </summary>
   <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
   <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "SiteAddForm")> _
   <Designer(GetType(AddFormDesigner))> _
   Public NotInheritable Class SiteAddForm
      Inherits Workflow.CatalogActivities.AddForm(Of SiteAddFormData)


#Region "generated properties"

      ''' <summary>
      ''' Each argument matches a SiteAddFormData field of the same name, and the mapping pairs them
      ''' by hand. An argument added here needs its own If block in AssignValuesToFormData.
      ''' </summary>
      Public Property [NAME] As InArgument(Of String)

      Public Property [SHORTNAME] As InArgument(Of String)

      Public Property [SITEID] As InArgument(Of String)

      Public Property [ACRONYM] As InArgument(Of String)

      ''' <summary>
      ''' Nullable, so a bound expression can supply no site type at all. That Nothing is written
      ''' into fd, whereas an unbound argument leaves the field untouched.
      ''' </summary>
      Public Property [SITETYPECODEID] As InArgument(Of System.Nullable(Of Guid))

      Public Property [DESCRIPTION] As InArgument(Of String)

#End Region

      '''<summary>Maps values in class properties to data fields of SiteAddFormData.</summary>
      Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As SiteAddFormData)
         ' Expression is Nothing when no expression is bound, which separates "not set" from "set
         ' to Nothing". Example: NAME bound to "North" and DESCRIPTION unbound gives fd.NAME =
         ' "North", and fd.DESCRIPTION keeps the value fd already held.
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
      ''' The context and contextRecordId parameters are ignored, and only the provider reaches
      ''' LoadData. This matches the empty CatalogSpecContextRecordType below.
      ''' </summary>
      Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As SiteAddFormData
         Return Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.Site.SiteAddForm.LoadData(provider)
      End Function

      ''' <summary>
      ''' These four catalog spec values repeat those of SiteAddFormLoad. Changing one class alone
      ''' leaves the two describing the same form differently.
      ''' </summary>
      Public Overrides ReadOnly Property CatalogSpecName() As String
         Get
            Return "Site Add Form"
         End Get
      End Property

      Public Overrides ReadOnly Property CatalogSpecDescription() As String
         Get
            Return "Adds a new site."
         End Get
      End Property

      Public Overrides ReadOnly Property CatalogSpecRecordType() As String
         Get
            Return "Site"
         End Get
      End Property

      Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
         Get
            ' Empty because the form opens with no context record. SiteHierarchyAddForm returns
            ' "Site" here instead.
            Return ""
         End Get
      End Property
   End Class


   ''' <summary>
   ''' Assign-values activity. It writes bound arguments onto the SiteAddFormData passed in and has
   ''' no load or catalog spec overrides.
   ''' </summary>
   <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
   <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "SiteAddForm (Assign Values)")> _
   Public NotInheritable Class SiteAddFormAssignValues
      Inherits Workflow.CatalogActivities.FormDataAssignValues(Of SiteAddFormData)

#Region "generated properties"

      ''' <summary>
      ''' Same six arguments as SiteAddForm. A field added to one class needs matching arguments and
      ''' If blocks in the other to keep them equivalent.
      ''' </summary>
      Public Property [NAME] As InArgument(Of String)

      Public Property [SHORTNAME] As InArgument(Of String)

      Public Property [SITEID] As InArgument(Of String)

      Public Property [ACRONYM] As InArgument(Of String)

      Public Property [SITETYPECODEID] As InArgument(Of System.Nullable(Of Guid))

      Public Property [DESCRIPTION] As InArgument(Of String)

#End Region

      '''<summary>Maps values in class properties to data fields of SiteAddFormData.</summary>
      Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As SiteAddFormData)
         ' Same bound-only rule as SiteAddForm. Because unbound arguments leave fd unchanged, this
         ' activity can alter a few fields of data that is already filled in.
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


   ''' <summary>
   ''' Load-only activity with no input arguments, so its form data comes solely from the provider
   ''' call.
   ''' </summary>
   <Designer(GetType(AddFormLoadDesigner))> _
   <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "SiteAddForm (Load)")> _
   <GeneratedCode("BBMetalWeb", "2010.4.02.0")> _
   Public NotInheritable Class SiteAddFormLoad
      Inherits Workflow.CatalogActivities.AddFormLoad(Of SiteAddFormData)

      ''' <summary>
      ''' Same call as SiteAddForm.ExecuteDataFormLoad. contextRecordId is received but not passed
      ''' on.
      ''' </summary>
      Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As SiteAddFormData
         Return Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.Site.SiteAddForm.LoadData(provider)
      End Function

      Public Overrides ReadOnly Property CatalogSpecName() As String
         Get
            Return "Site Add Form"
         End Get
      End Property

      Public Overrides ReadOnly Property CatalogSpecDescription() As String
         Get
            Return "Adds a new site."
         End Get
      End Property

      Public Overrides ReadOnly Property CatalogSpecRecordType() As String
         Get
            Return "Site"
         End Get
      End Property

      ''' <summary>
      ''' Empty for the same reason as in SiteAddForm: this load takes no context record.
      ''' </summary>
      Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
         Get
            Return ""
         End Get
      End Property

   End Class


End Namespace
