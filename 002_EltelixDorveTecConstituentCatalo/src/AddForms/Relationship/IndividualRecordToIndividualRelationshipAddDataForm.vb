' Workflow activity that loads the add-form data for a relationship between two individuals
' through the web API client, and copies any bound workflow arguments onto that data object.
' ExecuteDataFormLoad gets the data object by passing the provider and context record id to the
' client's LoadData. AssignValuesToFormData overlays the nine InArgument properties onto the
' object one field at a time. The AddForm base class decides when and in what order these two
' overrides run. The catalog spec properties return fixed strings that describe the form.
Imports System.Activities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship

Namespace AddForms.Relationship

''' <summary>
''' The attributes choose the designer used on the workflow canvas and the toolbox icon and label
''' under which the activity appears.
''' </summary>
<System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.AddFormDesigner)), _
  System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
  Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfo(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), _
                                                                  "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", _
                                                                  "IndividualRecordToIndividualRelationshipAddDataForm")> _
Public NotInheritable Class IndividualRecordToIndividualRelationshipAddDataForm
  Inherits AddForm(Of IndividualRecordToIndividualRelationshipAddDataFormData)

  ''' <summary>
  ''' These are optional inputs. Each one is copied to the fd field of the same name only when a
  ''' workflow expression is bound to it. The Nullable types let a bound expression pass Nothing
  ''' through.
  ''' </summary>
  Public Property RECIPROCALCONSTITUENTID As InArgument(Of System.Nullable(Of System.Guid))
  Public Property RECIPROCALTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))
  Public Property RELATIONSHIPTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))
  Public Property ISSPOUSE As InArgument(Of System.Nullable(Of Boolean))
  Public Property COPYPRIMARYINFORMATION As InArgument(Of System.Nullable(Of Boolean))
  Public Property SKIP_ADDING_SECURITYGROUPS As InArgument(Of System.Nullable(Of Boolean))
  Public Property SKIP_ADDING_SITES As InArgument(Of System.Nullable(Of Boolean))
  Public Property COMMENTS As InArgument(Of System.String)
  Public Property ISEMERGENCYCONTACT As InArgument(Of System.Nullable(Of Boolean))

#Region "Execute"

  ''' <summary>
  ''' Override. Marshals all input arguments onto the Add Form object. 
  ''' </summary>
  Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, _
                                                 fd As IndividualRecordToIndividualRelationshipAddDataFormData)

    ' Each check reads .Expression directly, so every argument property must be non-Nothing. An
    ' unbound argument leaves whatever value fd already holds. A bound one always overwrites it.
    ' For example, if ISSPOUSE is unbound, fd.ISSPOUSE is unchanged. If ISSPOUSE is bound to an
    ' expression that gives Nothing, fd.ISSPOUSE becomes Nothing.
    If Not Me.RECIPROCALCONSTITUENTID.Expression Is Nothing Then fd.RECIPROCALCONSTITUENTID = Me.RECIPROCALCONSTITUENTID.Get(context)
    If Not Me.RECIPROCALTYPECODEID.Expression Is Nothing Then fd.RECIPROCALTYPECODEID = Me.RECIPROCALTYPECODEID.Get(context)
    If Not Me.RELATIONSHIPTYPECODEID.Expression Is Nothing Then fd.RELATIONSHIPTYPECODEID = Me.RELATIONSHIPTYPECODEID.Get(context)
    If Not Me.ISSPOUSE.Expression Is Nothing Then fd.ISSPOUSE = Me.ISSPOUSE.Get(context)
    If Not Me.COPYPRIMARYINFORMATION.Expression Is Nothing Then fd.COPYPRIMARYINFORMATION = Me.COPYPRIMARYINFORMATION.Get(context)
    If Not Me.SKIP_ADDING_SECURITYGROUPS.Expression Is Nothing Then fd.SKIP_ADDING_SECURITYGROUPS = Me.SKIP_ADDING_SECURITYGROUPS.Get(context)
    If Not Me.SKIP_ADDING_SITES.Expression Is Nothing Then fd.SKIP_ADDING_SITES = Me.SKIP_ADDING_SITES.Get(context)
    If Not Me.COMMENTS.Expression Is Nothing Then fd.COMMENTS = Me.COMMENTS.Get(context)
    If Not Me.ISEMERGENCYCONTACT.Expression Is Nothing Then fd.ISEMERGENCYCONTACT = Me.ISEMERGENCYCONTACT.Get(context)

  End Sub

  ''' <summary>
  ''' Override. Loads the IndividualRecordToIndividualRelationshipAddDataFormData object. 
  ''' </summary>
  Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, _
                                                   provider As DorveTecWebServiceProvider, _
                                                   contextRecordId As String) As IndividualRecordToIndividualRelationshipAddDataFormData

    ' The result comes straight from the client's LoadData. Nothing on it is changed here, and any
    ' exception raised by LoadData propagates out uncaught.
    Dim data = Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship.IndividualRecordToIndividualRelationshipAddDataForm.LoadData(provider, contextRecordId)

    Return data

  End Function

#End Region

  ''' <summary>
  ''' These are constant strings returned on every call, independent of any argument. They name and
  ''' describe the form in the catalog, with Relationship as the record type and Constituent as the
  ''' context record type.
  ''' </summary>
  Public Overrides ReadOnly Property CatalogSpecName As String
    Get
      Return "Individual Record To Individual Relationship Add Data Form"
    End Get
  End Property

  Public Overrides ReadOnly Property CatalogSpecDescription As String
    Get
      Return "This form is used to add a individual/faculty relationship to an individual."
    End Get
  End Property

  Public Overrides ReadOnly Property CatalogSpecRecordType As String
    Get
      Return "Relationship"
    End Get
  End Property

  Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
    Get
      Return "Constituent"
    End Get
  End Property

End Class

End Namespace
