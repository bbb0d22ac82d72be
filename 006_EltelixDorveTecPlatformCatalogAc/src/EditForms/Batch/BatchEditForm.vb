' Exposes the batch header edit form to workflows as four activities over one data type,
' BatchEditFormData. That type carries the batch number, description, owner ID, and the projected
' record count and total. Loading goes through the client's LoadData with a web service provider
' and a record ID. Assigning copies onto a data object only those workflow arguments that carry an
' expression, and saving adds only catalog metadata. The final class overrides both the load step
' and the assign step, and all four classes repeat the same name, description and record type
' strings.
Option Explicit On
Option Strict On
Option Infer Off

Imports System.Activities
Imports System.ComponentModel

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Batch

Namespace EditForms.Batch

    ''' <summary>
    ''' The save activity's only overrides are its catalog strings, so saving of BatchEditFormData
    ''' is left entirely to the EditFormSave base class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "BatchEditForm (Save)")> _
    <Designer(GetType(EditFormSaveDesigner))> _
    Public NotInheritable Class BatchEditFormSave
        Inherits EditFormSave(Of BatchEditFormData)
        ''' <summary>
        ''' The friendly name of the catalog spec
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                ' The same name is repeated in each class of this file and must be kept in step
                ' with them.
                Return "Batch Edit Form"
            End Get
        End Property
        ''' <summary>
        ''' Gets the description
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Edit dataform template for editing a batch header."
            End Get
        End Property
        ''' <summary>
        ''' Returns the CatalogItemType
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                ' This is the same record type as in the other batch forms, so all of these specs
                ' describe batch records.
                Return "Batch"
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.4.02.0")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "BatchEditForm (Load)")> _
    <Designer(GetType(EditFormLoadDesigner))> _
    Public NotInheritable Class BatchEditFormLoad
        Inherits EditFormLoad(Of BatchEditFormData)

        ''' <summary>
        ''' Passes the provider and record ID straight to the client's LoadData and returns its
        ''' BatchEditFormData. The context argument is ignored, and no validation happens here.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As BatchEditFormData
            Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Batch.BatchEditForm.LoadData(provider, recordId)
        End Function

        ''' <summary>
        ''' The friendly name of the catalog spec
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Batch Edit Form"
            End Get
        End Property
        ''' <summary>
        ''' Gets the description
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Edit dataform template for editing a batch header."
            End Get
        End Property
        ''' <summary>
        ''' Returns the CatalogItemType
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Batch"
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "BatchEditForm (Assign Values)")> _
    Public NotInheritable Class BatchEditFormAssignValues
        Inherits FormDataAssignValues(Of BatchEditFormData)

        ''' <summary>
        ''' Each argument matches a BatchEditFormData field by name, and the assignment below relies
        ''' on that pairing.
        ''' </summary>
        Public Property BATCHNUMBER As InArgument(Of String)
        Public Property DESCRIPTION As InArgument(Of String)
        ''' <summary>
        ''' The type is a nullable Guid, so a bound expression that yields Nothing sets fd.OWNERID
        ''' to Nothing rather than to an empty Guid.
        ''' </summary>
        Public Property OWNERID As InArgument(Of Guid?)
        ''' <summary>
        ''' The projected count and total are nullable, so a bound expression can clear them, while
        ''' an unbound argument leaves them untouched.
        ''' </summary>
        Public Property PROJECTEDNUMBEROFRECORDS As InArgument(Of Integer?)
        Public Property PROJECTEDTOTALAMOUNT As InArgument(Of Decimal?)

        ''' <summary>
        ''' Only arguments whose Expression is set are written, and the others keep fd's existing
        ''' values. For example, if DESCRIPTION is bound to "Spring appeal" and PROJECTEDTOTALAMOUNT
        ''' to 5000D, only those two fields change, while BATCHNUMBER, OWNERID and
        ''' PROJECTEDNUMBEROFRECORDS stay as fd held them.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As BatchEditFormData)
            If BATCHNUMBER.Expression IsNot Nothing Then fd.BATCHNUMBER = BATCHNUMBER.Get(context)
            If DESCRIPTION.Expression IsNot Nothing Then fd.DESCRIPTION = DESCRIPTION.Get(context)
            If OWNERID.Expression IsNot Nothing Then fd.OWNERID = OWNERID.Get(context)
            If PROJECTEDNUMBEROFRECORDS.Expression IsNot Nothing Then fd.PROJECTEDNUMBEROFRECORDS = PROJECTEDNUMBEROFRECORDS.Get(context)
            If PROJECTEDTOTALAMOUNT.Expression IsNot Nothing Then fd.PROJECTEDTOTALAMOUNT = PROJECTEDTOTALAMOUNT.Get(context)

        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "BatchEditForm")> _
    <Designer(GetType(EditFormDesigner))> _
    Public NotInheritable Class BatchEditForm
        Inherits EditForm(Of BatchEditFormData)

        ''' <summary>
        ''' These arguments mirror the ones in BatchEditFormAssignValues, and both classes must list
        ''' the same fields for the combined activity to set what the standalone one sets.
        ''' </summary>
        Public Property BATCHNUMBER As InArgument(Of String)
        Public Property DESCRIPTION As InArgument(Of String)
        Public Property OWNERID As InArgument(Of Guid?)
        Public Property PROJECTEDNUMBEROFRECORDS As InArgument(Of Integer?)
        Public Property PROJECTEDTOTALAMOUNT As InArgument(Of Decimal?)

        ''' <summary>
        ''' This is the same selective copy as in the assign-values activity, so a field added to
        ''' one method needs adding to the other.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As BatchEditFormData)
            If BATCHNUMBER.Expression IsNot Nothing Then fd.BATCHNUMBER = BATCHNUMBER.Get(context)
            If DESCRIPTION.Expression IsNot Nothing Then fd.DESCRIPTION = DESCRIPTION.Get(context)
            If OWNERID.Expression IsNot Nothing Then fd.OWNERID = OWNERID.Get(context)
            If PROJECTEDNUMBEROFRECORDS.Expression IsNot Nothing Then fd.PROJECTEDNUMBEROFRECORDS = PROJECTEDNUMBEROFRECORDS.Get(context)
            If PROJECTEDTOTALAMOUNT.Expression IsNot Nothing Then fd.PROJECTEDTOTALAMOUNT = PROJECTEDTOTALAMOUNT.Get(context)

        End Sub

        ''' <summary>
        ''' Matches BatchEditFormLoad, so the combined activity reads exactly the data the
        ''' standalone load activity would.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As BatchEditFormData
            Return Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.Batch.BatchEditForm.LoadData(provider, recordId)
        End Function

        ''' <summary>
        ''' The friendly name of the catalog spec
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Batch Edit Form"
            End Get
        End Property
        ''' <summary>
        ''' Gets the description
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Edit dataform template for editing a batch header."
            End Get
        End Property
        ''' <summary>
        ''' Returns the CatalogItemType
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Batch"
            End Get
        End Property
    End Class
End Namespace
