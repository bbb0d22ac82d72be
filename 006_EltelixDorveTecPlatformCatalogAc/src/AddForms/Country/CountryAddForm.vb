' Wraps the country add form as three workflow activities that share one data type,
' CountryAddFormData. CountryAddFormLoad gets an instance through the web service provider.
' CountryAddFormAssignValues copies bound workflow arguments into an instance. CountryAddFormSave
' adds only the catalog spec metadata to its base. None of the three holds a data instance or
' refers to another, so a workflow must pass the data between them. The Load and Save classes
' return identical spec strings and so name the same form spec; changing one without the other
' would make them disagree.
Imports System.Activities
Imports System.CodeDom.Compiler
Imports System.ComponentModel

Namespace AddForms.Country
#Region " CountryAddFormSave "
<Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfo(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "CountryAddForm (Save)")> _
<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
<Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.AddFormSaveDesigner))> _
Public NotInheritable Class CountryAddFormSave
 Inherits Eltelix.DorveTec.Workflow.CatalogActivities.AddFormSave(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.Country.CountryAddFormData)

 Public Overrides ReadOnly Property CatalogSpecName As String
  Get
   Return "Country Add Form"
  End Get
 End Property
 Public Overrides ReadOnly Property CatalogSpecDescription As String
  Get
   Return "Add Dataform template for Country records"
  End Get
 End Property
 Public Overrides ReadOnly Property CatalogSpecRecordType As String
  Get
   Return "Country"
  End Get
 End Property
 Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
  Get
   Return ""
  End Get
 End Property
End Class
#End Region

#Region " CountryAddFormLoad "
<GeneratedCode("BBMetalWeb", "2010.4.02.0")> _
<Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfo(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "CountryAddForm (Load)")> _
<Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.AddFormLoadDesigner))> _
Public NotInheritable Class CountryAddFormLoad
 Inherits Eltelix.DorveTec.Workflow.CatalogActivities.AddFormLoad(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.Country.CountryAddFormData)

 ''' <summary>
 ''' Ignores context and contextRecordId and returns whatever CountryAddForm.LoadData(provider)
 ''' gives back. Any starting field values therefore come from that call, not from workflow
 ''' arguments.
 ''' </summary>
 Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, contextRecordId As String) As Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.Country.CountryAddFormData
  Return Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.Country.CountryAddForm.LoadData(provider)
 End Function
 Public Overrides ReadOnly Property CatalogSpecName As String
  Get
   Return "Country Add Form"
  End Get
 End Property
 Public Overrides ReadOnly Property CatalogSpecDescription As String
  Get
   Return "Add Dataform template for Country records"
  End Get
 End Property
 Public Overrides ReadOnly Property CatalogSpecRecordType As String
  Get
   Return "Country"
  End Get
 End Property
 Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
  Get
   Return ""
  End Get
 End Property
End Class
#End Region

#Region " CountryAddFormAssignValues "
<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
<Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfo(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "CountryAddForm (Assign Values)")> _
Public NotInheritable Class CountryAddFormAssignValues
 Inherits Eltelix.DorveTec.Workflow.CatalogActivities.FormDataAssignValues(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.Country.CountryAddFormData)

 Public Property DESCRIPTION As InArgument(Of String)
 Public Property ABBREVIATION As InArgument(Of String)
 ''' <summary>
 ''' Value-type fields are wrapped in Nullable, so a bound expression can clear a field by supplying
 ''' Nothing, which is different from leaving the argument unbound.
 ''' </summary>
 Public Property COUNTRYADDRESSFORMATID As InArgument(Of Nullable(Of Guid))
 Public Property INACTIVE As InArgument(Of Nullable(Of Boolean))
 Public Property ALLOWVALIDATION As InArgument(Of Nullable(Of Boolean))
 Public Property VALIDATIONCOUNTRYCODE As InArgument(Of Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.Country.CountryAddFormData.VALIDATIONCOUNTRYCODEVALUES)
 Public Property ADDRESSLABEL As InArgument(Of String)
 Public Property CITYLABEL As InArgument(Of String)
 Public Property REGIONLABEL As InArgument(Of String)
 Public Property POSTCODELABEL As InArgument(Of String)
 Public Property DPCLABEL As InArgument(Of String)
 Public Property CARTLABEL As InArgument(Of String)
 Public Property LOTLABEL As InArgument(Of String)
 Public Property COUNTYLABEL As InArgument(Of String)
 Public Property CONGRESSIONALDISTRICTLABEL As InArgument(Of String)
 Public Property STATEHOUSEDISTRICTLABEL As InArgument(Of String)
 Public Property STATESENATEDISTRICTLABEL As InArgument(Of String)
 Public Property LOCALPRECINCTLABEL As InArgument(Of String)
 Public Property PHONEFORMATCODE As InArgument(Of Nullable(Of Byte))
 Public Property COUNTRYCODE As InArgument(Of String)
 Public Property ISO3166 As InArgument(Of String)
 ''' <summary>
 ''' Each field is written only when its argument has an Expression. For example, binding
 ''' ABBREVIATION to "X" and leaving DESCRIPTION unbound sets fd.ABBREVIATION to "X" and leaves
 ''' fd.DESCRIPTION as it was. Binding INACTIVE to an expression that returns Nothing sets
 ''' fd.INACTIVE to Nothing. Order is irrelevant, because no assignment reads another field.
 ''' </summary>
 Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.Country.CountryAddFormData)
  If DESCRIPTION.Expression IsNot Nothing Then fd.DESCRIPTION = DESCRIPTION.Get(context)
  If ABBREVIATION.Expression IsNot Nothing Then fd.ABBREVIATION = ABBREVIATION.Get(context)
  If COUNTRYADDRESSFORMATID.Expression IsNot Nothing Then fd.COUNTRYADDRESSFORMATID = COUNTRYADDRESSFORMATID.Get(context)
  If INACTIVE.Expression IsNot Nothing Then fd.INACTIVE = INACTIVE.Get(context)
  If ALLOWVALIDATION.Expression IsNot Nothing Then fd.ALLOWVALIDATION = ALLOWVALIDATION.Get(context)
  ' Unlike the Nullable arguments, this one uses the VALIDATIONCOUNTRYCODEVALUES type nested in
  ' the data class, so its bound expression must produce a value of that type.
  If VALIDATIONCOUNTRYCODE.Expression IsNot Nothing Then fd.VALIDATIONCOUNTRYCODE = VALIDATIONCOUNTRYCODE.Get(context)
  If ADDRESSLABEL.Expression IsNot Nothing Then fd.ADDRESSLABEL = ADDRESSLABEL.Get(context)
  If CITYLABEL.Expression IsNot Nothing Then fd.CITYLABEL = CITYLABEL.Get(context)
  If REGIONLABEL.Expression IsNot Nothing Then fd.REGIONLABEL = REGIONLABEL.Get(context)
  If POSTCODELABEL.Expression IsNot Nothing Then fd.POSTCODELABEL = POSTCODELABEL.Get(context)
  If DPCLABEL.Expression IsNot Nothing Then fd.DPCLABEL = DPCLABEL.Get(context)
  If CARTLABEL.Expression IsNot Nothing Then fd.CARTLABEL = CARTLABEL.Get(context)
  If LOTLABEL.Expression IsNot Nothing Then fd.LOTLABEL = LOTLABEL.Get(context)
  If COUNTYLABEL.Expression IsNot Nothing Then fd.COUNTYLABEL = COUNTYLABEL.Get(context)
  If CONGRESSIONALDISTRICTLABEL.Expression IsNot Nothing Then fd.CONGRESSIONALDISTRICTLABEL = CONGRESSIONALDISTRICTLABEL.Get(context)
  If STATEHOUSEDISTRICTLABEL.Expression IsNot Nothing Then fd.STATEHOUSEDISTRICTLABEL = STATEHOUSEDISTRICTLABEL.Get(context)
  If STATESENATEDISTRICTLABEL.Expression IsNot Nothing Then fd.STATESENATEDISTRICTLABEL = STATESENATEDISTRICTLABEL.Get(context)
  If LOCALPRECINCTLABEL.Expression IsNot Nothing Then fd.LOCALPRECINCTLABEL = LOCALPRECINCTLABEL.Get(context)
  If PHONEFORMATCODE.Expression IsNot Nothing Then fd.PHONEFORMATCODE = PHONEFORMATCODE.Get(context)
  If COUNTRYCODE.Expression IsNot Nothing Then fd.COUNTRYCODE = COUNTRYCODE.Get(context)
  ' This is the final assignment. A field added to the data class needs a property above and a
  ' line here, or it can never be set from the workflow.
  If ISO3166.Expression IsNot Nothing Then fd.ISO3166 = ISO3166.Get(context)
 End Sub
End Class
#End Region

End Namespace
