' Exposes the demographic edit form as three separate workflow activities built on generic base
' classes and sharing DemographicEditFormData. The Load activity fetches a record's form data
' through the web API client. AssignValues overwrites the bound demographic fields on such data,
' and Save is handed the same data type through its EditFormSave base. The Save and Load classes
' each return the same three constant strings describing the catalog spec.
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Demographic
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel

Namespace EditForms.Demographic

   ''' <summary>
   ''' CA1020 is the code analysis rule about namespaces holding few types, and it is suppressed for
   ''' this class.
   ''' </summary>
   <Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Design", "CA1020")> _
   <Designer(GetType(EditFormSaveDesigner)), GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
   <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "DemographicEditForm (Save)")> _
   Public NotInheritable Class DemographicEditFormSave

      Inherits EditFormSave(Of DemographicEditFormData)

#Region "Constructors"
      ''' <summary>
      ''' Does nothing beyond calling the base constructor. All save behaviour comes from
      ''' EditFormSave.
      ''' </summary>
      Public Sub New()
         MyBase.New()
      End Sub

      ''' <summary>
      ''' Returns the same text as DemographicEditFormLoad.CatalogSpecName. Changing one without the
      ''' other makes the two activities describe different specs.
      ''' </summary>
      Public Overloads Overrides ReadOnly Property CatalogSpecName() As String
         Get
            Return "Demographic Edit Form"
         End Get
      End Property

      Public Overloads Overrides ReadOnly Property CatalogSpecDescription() As String
         Get
            Return "This form is used to edit constituent demographic information."
         End Get
      End Property

      Public Overloads Overrides ReadOnly Property CatalogSpecRecordType() As String
         Get
            Return "Demographic"
         End Get
      End Property
#End Region

   End Class

   <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "DemographicEditForm (Load)")> _
   <Designer(GetType(EditFormLoadDesigner)), GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
   Public NotInheritable Class DemographicEditFormLoad

      Inherits EditFormLoad(Of DemographicEditFormData)

      ''' <summary>
      ''' The record ID and provider are handed straight to the client's LoadData.
      ''' </summary>
      Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As DemographicEditFormData

         Dim formData As DemographicEditFormData = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Demographic.DemographicEditForm.LoadData(provider, recordId)


         ' Whatever LoadData returned, including Nothing, is passed back unchanged.
         Return formData

      End Function

#Region "Constructors"
      Public Sub New()
         MyBase.New()
      End Sub

      Public Overloads Overrides ReadOnly Property CatalogSpecName() As String
         Get
            Return "Demographic Edit Form"
         End Get
      End Property

      Public Overloads Overrides ReadOnly Property CatalogSpecDescription() As String
         Get
            Return "This form is used to edit constituent demographic information."
         End Get
      End Property

      Public Overloads Overrides ReadOnly Property CatalogSpecRecordType() As String
         Get
            Return "Demographic"
         End Get
      End Property
#End Region

   End Class

   <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "DemographicEditForm (Assign Values)")> _
   <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
   Public NotInheritable Class DemographicEditFormAssignValues

      Inherits FormDataAssignValues(Of DemographicEditFormData)

#Region " Inputs "
      ''' <summary>
      ''' Four of the inputs are nullable code IDs, so a bound expression can set any of them to
      ''' Nothing. BIRTHPLACE is a plain string.
      ''' </summary>
      Public Property ETHNICITYCODEID() As InArgument(Of Nullable(Of Guid))
      Public Property RELIGIONCODEID() As InArgument(Of Nullable(Of Guid))
      Public Property TARGETCODEID() As InArgument(Of Nullable(Of Guid))
      Public Property INCOMECODEID() As InArgument(Of Nullable(Of Guid))
      Public Property BIRTHPLACE() As InArgument(Of String)

#End Region

      ''' <summary>
      ''' Only inputs with a bound Expression overwrite their field. For example, binding BIRTHPLACE
      ''' alone changes that one field and keeps the four code IDs as they were on the data passed
      ''' in.
      ''' </summary>
      Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As DemographicEditFormData)

         If ETHNICITYCODEID.Expression IsNot Nothing Then fd.ETHNICITYCODEID = ETHNICITYCODEID.Get(context)
         If RELIGIONCODEID.Expression IsNot Nothing Then fd.RELIGIONCODEID = RELIGIONCODEID.Get(context)
         If TARGETCODEID.Expression IsNot Nothing Then fd.TARGETCODEID = TARGETCODEID.Get(context)
         If INCOMECODEID.Expression IsNot Nothing Then fd.INCOMECODEID = INCOMECODEID.Get(context)
         If BIRTHPLACE.Expression IsNot Nothing Then fd.BIRTHPLACE = BIRTHPLACE.Get(context)

      End Sub

   End Class

End Namespace
