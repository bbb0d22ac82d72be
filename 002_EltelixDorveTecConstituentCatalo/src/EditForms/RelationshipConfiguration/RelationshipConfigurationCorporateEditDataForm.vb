' Wraps the corporate relationship settings edit form as one workflow activity that loads the
' record and also writes workflow values into it. Nine InArgument properties mirror fields of the
' form data. AssignValuesToFormData copies only the arguments that are bound, and
' ExecuteDataFormLoad fetches the current data through the web API client. The three CatalogSpec
' properties describe the form in the activity catalog, and the base EditForm class decides when
' each overridden hook runs.
Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.RelationshipConfiguration
Imports System.CodeDom.Compiler

Namespace EditForms.RelationshipConfiguration
''' <summary>
''' The toolbox attribute supplies the icon resource and the label shown in the workflow designer,
''' and the Designer attribute selects the editing surface for this activity.
''' </summary>
<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1726")> _
  <Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfo(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "RelationshipConfigurationCorporateEditDataForm")> _
  <Global.System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormDesigner))> _
  <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class RelationshipConfigurationCorporateEditDataForm
    Inherits Eltelix.DorveTec.Workflow.CatalogActivities.EditForm(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.RelationshipConfiguration.RelationshipConfigurationCorporateEditDataFormData)


    ''' <summary>
    ''' Each argument is nullable, so a bound expression can pass Nothing to clear the matching form
    ''' data field. An unbound argument leaves that field untouched.
    ''' </summary>
    Public Property PARENTORGID As InArgument(Of Guid?)
    Public Property SUBSIDIARYORGID As InArgument(Of Guid?)
    Public Property PARENTOFPARENTCHECK As InArgument(Of Boolean?)
    Public Property PARENTOFPARENTORGID As InArgument(Of Guid?)
    Public Property PARENTOFPARENTSUBSIDIARYORGID As InArgument(Of Guid?)
    Public Property TOPPARENTCHECK As InArgument(Of Boolean?)
    Public Property TOPPARENTORGID As InArgument(Of Guid?)
    Public Property TOPSUBSIDIARYORGID As InArgument(Of Guid?)
    Public Property SETENDDATE As InArgument(Of Boolean?)

    ''' <summary>
    ''' Writes bound arguments onto fd one field at a time. An argument whose Expression is Nothing
    ''' was never bound, so its field keeps the value fd already holds. For example, if only
    ''' SETENDDATE is bound to True, that one flag changes and the other eight fields stay as they
    ''' were.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As RelationshipConfigurationCorporateEditDataFormData)

        If PARENTORGID.Expression IsNot Nothing Then fd.PARENTORGID = PARENTORGID.Get( context )

        If SUBSIDIARYORGID.Expression IsNot Nothing Then fd.SUBSIDIARYORGID = SUBSIDIARYORGID.Get( context )

        If PARENTOFPARENTCHECK.Expression IsNot Nothing Then fd.PARENTOFPARENTCHECK = PARENTOFPARENTCHECK.Get( context )

        If PARENTOFPARENTORGID.Expression IsNot Nothing Then fd.PARENTOFPARENTORGID = PARENTOFPARENTORGID.Get( context )

        If PARENTOFPARENTSUBSIDIARYORGID.Expression IsNot Nothing Then fd.PARENTOFPARENTSUBSIDIARYORGID = PARENTOFPARENTSUBSIDIARYORGID.Get( context )

        If TOPPARENTCHECK.Expression IsNot Nothing Then fd.TOPPARENTCHECK = TOPPARENTCHECK.Get( context )

        If TOPPARENTORGID.Expression IsNot Nothing Then fd.TOPPARENTORGID = TOPPARENTORGID.Get( context )

        If TOPSUBSIDIARYORGID.Expression IsNot Nothing Then fd.TOPSUBSIDIARYORGID = TOPSUBSIDIARYORGID.Get( context )

        If SETENDDATE.Expression IsNot Nothing Then fd.SETENDDATE = SETENDDATE.Get( context )

    End Sub

    ''' <summary>
    ''' LoadData is called through the fully qualified web API client class because, inside this
    ''' class, the unqualified name would resolve to this activity itself. The record ID passes
    ''' through unchanged, and the loaded data is returned as is.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As RelationshipConfigurationCorporateEditDataFormData
        ' Running data form load code.
        Dim retval As RelationshipConfigurationCorporateEditDataFormData = Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.RelationshipConfiguration.RelationshipConfigurationCorporateEditDataForm.LoadData(provider, recordId)
        Return retval
    End Function

    ''' <summary>
    ''' These three strings match those of the separate Save and Load activities for this form, so
    ''' every activity reports the same catalog entry.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName() As String
      Get
        Return "Relationship Configuration Corporate Edit Data Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription() As String
      Get
        Return "This dataform template is used to edit the global corporate relationship settings."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
      Get
        Return "Relationship Configuration"
      End Get
    End Property

  End Class
End Namespace
