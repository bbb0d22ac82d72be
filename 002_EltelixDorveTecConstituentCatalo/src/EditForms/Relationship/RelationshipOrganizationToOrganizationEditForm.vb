' Workflow activity that edits an organization-to-organization relationship record through the web
' API client's edit form data type. Its input arguments carry the editable fields.
' AssignValuesToFormData copies the bound arguments onto a form data object, and
' ExecuteDataFormLoad fetches that object for a record ID. The read-only catalog properties return
' fixed strings that identify the form. The overrides share no fields; they work only on the form
' data type and on what they receive as parameters.
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.Relationship

  ''' <summary>
  ''' The toolbox attribute names an embedded image resource and a display name, and the designer
  ''' attribute picks the edit-form designer used when the activity is placed in a workflow.
  ''' </summary>
  <CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
  <ComponentModel.Designer(GetType(EditFormDesigner))> _
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "RelationshipOrganizationToOrganizationEditForm")> _
  Public NotInheritable Class RelationshipOrganizationToOrganizationEditForm
    Inherits EditForm(Of WebApiClient.EditForms.Relationship.RelationshipOrganizationToOrganizationEditFormData)

#Region "Custom Properties"

    ''' <summary>
    ''' Each argument mirrors a same-named field on the form data. The Nullable types let a bound
    ''' expression send Nothing, so a loaded value can be cleared, while an unbound argument leaves
    ''' the loaded value alone.
    ''' </summary>
    Public Property RECIPROCALTYPECODEID As InArgument(Of Nullable(Of Guid))
    Public Property RELATIONSHIPTYPECODEID As InArgument(Of Nullable(Of Guid))
    Public Property STARTDATE As InArgument(Of Nullable(Of Date))
    Public Property ENDDATE As InArgument(Of Nullable(Of Date))
    Public Property COMMENTS As InArgument(Of String)
    Public Property ISMATCHINGGIFTRELATIONSHIP As InArgument(Of Nullable(Of Boolean))
    Public Property PRIMARYSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of Nullable(Of Boolean))
    ''' <summary>
    ''' The two match factors are plain Decimal, so once bound they always write a number; unlike
    ''' the nullable fields, a bound expression cannot clear them.
    ''' </summary>
    Public Property PRIMARYSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)
    Public Property RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of Nullable(Of Boolean))
    Public Property RECIPROCALSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)
    Public Property PRIMARYRECOGNITIONTYPECODEID As InArgument(Of Nullable(Of Guid))
    Public Property RECIPROCALRECOGNITIONTYPECODEID As InArgument(Of Nullable(Of Guid))
    Public Property ISPARENTRELATIONSHIP As InArgument(Of Nullable(Of Boolean))
    Public Property ISPARENTRECIPROCAL As InArgument(Of Nullable(Of Boolean))

#End Region

#Region "Overridden Methods"

    ''' <summary>
    ''' Tests each argument's Expression rather than its value, so only arguments given an
    ''' expression overwrite fd. For example, with only COMMENTS bound, every other field keeps what
    ''' fd already held. Each block touches one field only, so the order of the blocks does not
    ''' change the result.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As WebApiClient.EditForms.Relationship.RelationshipOrganizationToOrganizationEditFormData)

      If Me.RECIPROCALTYPECODEID.Expression IsNot Nothing Then
        fd.RECIPROCALTYPECODEID = Me.RECIPROCALTYPECODEID.Get(context)
      End If
      If Me.RELATIONSHIPTYPECODEID.Expression IsNot Nothing Then
        fd.RELATIONSHIPTYPECODEID = Me.RELATIONSHIPTYPECODEID.Get(context)
      End If
      If Me.STARTDATE.Expression IsNot Nothing Then
        fd.STARTDATE = Me.STARTDATE.Get(context)
      End If
      If Me.ENDDATE.Expression IsNot Nothing Then
        fd.ENDDATE = Me.ENDDATE.Get(context)
      End If
      If Me.COMMENTS.Expression IsNot Nothing Then
        fd.COMMENTS = Me.COMMENTS.Get(context)
      End If
      If Me.ISMATCHINGGIFTRELATIONSHIP.Expression IsNot Nothing Then
        fd.ISMATCHINGGIFTRELATIONSHIP = Me.ISMATCHINGGIFTRELATIONSHIP.Get(context)
      End If
      If Me.PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then
        fd.PRIMARYSOFTCREDITRELATIONSHIPEXISTS = Me.PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Get(context)
      End If
      If Me.PRIMARYSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then
        fd.PRIMARYSOFTCREDITMATCHFACTOR = Me.PRIMARYSOFTCREDITMATCHFACTOR.Get(context)
      End If
      If Me.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then
        fd.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = Me.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Get(context)
      End If
      If Me.RECIPROCALSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then
        fd.RECIPROCALSOFTCREDITMATCHFACTOR = Me.RECIPROCALSOFTCREDITMATCHFACTOR.Get(context)
      End If
      If Me.PRIMARYRECOGNITIONTYPECODEID.Expression IsNot Nothing Then
        fd.PRIMARYRECOGNITIONTYPECODEID = Me.PRIMARYRECOGNITIONTYPECODEID.Get(context)
      End If
      If Me.RECIPROCALRECOGNITIONTYPECODEID.Expression IsNot Nothing Then
        fd.RECIPROCALRECOGNITIONTYPECODEID = Me.RECIPROCALRECOGNITIONTYPECODEID.Get(context)
      End If
      If Me.ISPARENTRELATIONSHIP.Expression IsNot Nothing Then
        fd.ISPARENTRELATIONSHIP = Me.ISPARENTRELATIONSHIP.Get(context)
      End If
      If Me.ISPARENTRECIPROCAL.Expression IsNot Nothing Then
        fd.ISPARENTRECIPROCAL = Me.ISPARENTRECIPROCAL.Get(context)
      End If
    End Sub

#End Region

#Region "Load Methods"

    ''' <summary>
    ''' Hands the provider and record ID straight to the client's LoadData and returns its result
    ''' unchanged, with no checks of its own.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As WebApiClient.EditForms.Relationship.RelationshipOrganizationToOrganizationEditFormData
      Dim retVal = WebApiClient.EditForms.Relationship.RelationshipOrganizationToOrganizationEditForm.LoadData(provider, recordId)
      Return retVal
    End Function

#End Region

#Region "Catalog Spec Properites"

    ''' <summary>
    ''' These three catalog properties return the same constants as the Load activity, so both
    ''' activities describe the same form in the catalog.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Relationship Organization to Organization Edit Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        Return "This form is used for editing an organization to organization relationship record."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
      Get
        Return "Relationship"
      End Get
    End Property

#End Region

  End Class

End Namespace
