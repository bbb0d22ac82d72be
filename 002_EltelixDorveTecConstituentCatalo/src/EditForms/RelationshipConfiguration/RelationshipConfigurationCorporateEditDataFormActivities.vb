' Splits the corporate relationship settings edit form into three workflow activities: one saves,
' one loads, and one writes workflow values into form data it is given. All three work on
' RelationshipConfigurationCorporateEditDataFormData, so data loaded by one can be passed to the
' others. For example, a workflow can send loaded data through Assign Values to change selected
' fields before Save.
#Region " Usings "

Imports Eltelix.DorveTec
Imports System
Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.RelationshipConfiguration
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports System.CodeDom.Compiler

#End Region

Namespace EditForms.RelationshipConfiguration

#Region " Edit Form Save "

''' <summary>
''' Adds no behavior of its own. Saving comes from the EditFormSave base class, and this subclass
''' only fixes the data type and supplies the catalog description.
''' </summary>
<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1726")> _
<Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfo(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "RelationshipConfigurationCorporateEditDataForm (Save)")> _
<Global.System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormSaveDesigner))> _
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class RelationshipConfigurationCorporateEditDataFormSave
    Inherits EditFormSave(Of RelationshipConfigurationCorporateEditDataFormData)

#Region " CatalogSpec "

    ''' <summary>
    ''' These strings match the load activity and the combined edit form activity, so each activity
    ''' for this form reports the same name, description and record type.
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

#End Region

End Class

#End Region

#Region " Edit Form Load "

''' <summary>
''' Uses a different toolbox icon from the save activity and pairs with the EditFormLoad designer.
''' Only the load hook is overridden.
''' </summary>
<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1726")> _
<Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfo(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "RelationshipConfigurationCorporateEditDataForm (Load)")> _
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
<Global.System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormLoadDesigner))> _
Public NotInheritable Class RelationshipConfigurationCorporateEditDataFormLoad
    Inherits EditFormLoad(Of RelationshipConfigurationCorporateEditDataFormData)

#Region " DataFormLoad "

    ''' <summary>
    ''' The client class is named in full because the unqualified name would resolve to the activity
    ''' class of the same name in this namespace.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As RelationshipConfigurationCorporateEditDataFormData
        ' Running data form load code.
        Dim retval As RelationshipConfigurationCorporateEditDataFormData = Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.RelationshipConfiguration.RelationshipConfigurationCorporateEditDataForm.LoadData(provider, recordId)
        Return retval
    End Function

#End Region

#Region " CatalogSpec "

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

    ''' <summary>
    ''' This record type is the same value the relationship type configuration form reports, so both
    ''' forms are filed under one record type.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecRecordType() As String
        Get
            Return "Relationship Configuration"
        End Get
    End Property

#End Region

End Class

#End Region

#Region " Edit Form Assign Values "

''' <summary>
''' A standalone copy of the assignment logic in the combined edit form activity. It overrides no
''' load or save hook of its own.
''' </summary>
<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1726")> _
<Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfo(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "RelationshipConfigurationCorporateEditDataForm (Assign Values)")> _
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class RelationshipConfigurationCorporateEditDataFormAssignValues
    Inherits FormDataAssignValues(Of RelationshipConfigurationCorporateEditDataFormData)

    ''' <summary>
    ''' These are the same nine arguments as in the combined activity. A field added to the form
    ''' data needs a new argument and a new assignment line in both classes.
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
    ''' Only bound arguments are written. If PARENTORGID and TOPPARENTCHECK are bound and the rest
    ''' are not, just those two fields of fd change and the other seven keep their incoming values.
    ''' A bound argument that evaluates to Nothing still writes Nothing.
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

End Class

#End Region

End Namespace
