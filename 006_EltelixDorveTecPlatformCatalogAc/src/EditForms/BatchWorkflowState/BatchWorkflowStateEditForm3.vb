' Defines the form 3 edit activity, which loads a batch workflow state record through the web API
' client and overlays the form data with any bound input arguments. It follows the form 2 edit
' activity step for step but adds ENFORCETOTALMATCHING, giving six guarded assignments.
' ExecuteDataFormLoad returns the client LoadData result as it is. AssignValuesToFormData changes
' only the fields whose argument has an expression. Its catalog description names the Batch
' Workflow Status Edit Form as its replacement, and the save activity for that form uses the same
' record type string.
#Region " Imports "
Imports Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchWorkflowState
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports System.Activities
#End Region

Namespace EditForms.BatchWorkflowState
    ''' <summary>
    ''' It differs from the form 2 edit activity only in its type argument, its extra argument and
    ''' its spec strings; the toolbox icon and designer are the same.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
     Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute( _
        GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), _
        "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", _
        "BatchWorkflowStateEditForm3"), _
     System.ComponentModel.Designer(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.EditFormDesigner))> _
    Public NotInheritable Class BatchWorkflowStateEditForm3
        Inherits EditForm(Of BatchWorkflowStateEditForm3Data)

#Region " Args "

        Public Property NAME As InArgument(Of String)

        Public Property ALLOWCOMMIT As InArgument(Of Global.System.Nullable(Of Boolean))

        ''' <summary>
        ''' This is the one argument that form 2 lacks, and it is assigned in its own guarded step
        ''' below like the others.
        ''' </summary>
        Public Property ENFORCETOTALMATCHING As InArgument(Of Global.System.Nullable(Of Boolean))

        Public Property ISINITIALSTATE As InArgument(Of Global.System.Nullable(Of Boolean))

        Public Property ALLOWEDIT As InArgument(Of Global.System.Nullable(Of Boolean))

        Public Property OVERDUEIN As InArgument(Of Global.System.Nullable(Of Byte))

#End Region

        ''' <summary>
        ''' Assign Values
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As BatchWorkflowStateEditForm3Data)
            ' Unbound arguments are skipped, so fields already in fd stay as they are. For
            ' example, binding only NAME to "Open" and ENFORCETOTALMATCHING to False changes those
            ' two fields and leaves the other four untouched.
            If (NAME.Expression IsNot Nothing) Then
                fd.NAME = NAME.Get(context)
            End If
            If (ALLOWCOMMIT.Expression IsNot Nothing) Then
                fd.ALLOWCOMMIT = ALLOWCOMMIT.Get(context)
            End If
            If (ENFORCETOTALMATCHING.Expression IsNot Nothing) Then
                fd.ENFORCETOTALMATCHING = ENFORCETOTALMATCHING.Get(context)
            End If
            If (ISINITIALSTATE.Expression IsNot Nothing) Then
                fd.ISINITIALSTATE = ISINITIALSTATE.Get(context)
            End If
            If (ALLOWEDIT.Expression IsNot Nothing) Then
                fd.ALLOWEDIT = ALLOWEDIT.Get(context)
            End If
            If (OVERDUEIN.Expression IsNot Nothing) Then
                fd.OVERDUEIN = OVERDUEIN.Get(context)
            End If
        End Sub

        Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As BatchWorkflowStateEditForm3Data
            ' The Global prefix reaches the client class; without it, the name resolves to this
            ' activity class.
            Dim fd As BatchWorkflowStateEditForm3Data = Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.BatchWorkflowState.BatchWorkflowStateEditForm3.LoadData(provider, recordId)
            Return fd
        End Function

#Region " Properties "

        ''' <summary>
        ''' Unique name for catalog spec.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Batch Workflow State Edit Form 3"
            End Get
        End Property

        ''' <summary>
        ''' Unique description for catalog spec.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Edit dataform template for editing a batch workflow state. Replaced by Batch Workflow Status Edit Form."
            End Get
        End Property

        ''' <summary>
        ''' Record type for the given spec.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Batch Workflow State"
            End Get
        End Property

#End Region

    End Class
End Namespace
