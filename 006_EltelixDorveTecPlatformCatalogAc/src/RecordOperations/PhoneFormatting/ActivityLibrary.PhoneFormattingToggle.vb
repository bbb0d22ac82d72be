' Turns the phone formatting toggle client call into a workflow activity. ExecuteRecordOperation
' reads the record id from the context and calls PhoneFormattingToggle.ExecuteOperation with it
' and the given provider. No state is kept here, so each run issues a separate call.
Imports Eltelix.DorveTec.WebAPI

Namespace RecordOperations.PhoneFormatting
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
     Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), _
    "Eltelix.DorveTec.Workflow.CatalogActivities.recordoperationspecToolbox.png", _
    "PhoneFormattingToggle (Execute)"), _
     System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.RecordOperationDesigner))> _
    Public NotInheritable Class PhoneFormattingToggleOperation
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.RecordOperation

        ''' <summary>
        ''' The activity itself keeps no flag; whatever state the toggle changes lives behind the
        ''' client call.
        ''' </summary>
        Protected Overrides Sub ExecuteRecordOperation(ByVal context As System.Activities.CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider)
            ' Read anew for each run and passed on unchecked.
            Dim recordIdValue As String = Me.RecordId.Get(context)
            Eltelix.DorveTec.Platform.Catalog.WebApiClient.RecordOperations.PhoneFormatting.PhoneFormattingToggle.ExecuteOperation(provider, recordIdValue)
        End Sub

        ''' <summary>
        ''' Constant label; the colon is part of the returned text.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Phone Formatting: Toggle"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Enables or disables phone formatting"
            End Get
        End Property

        Public Overrides ReadOnly Property RecordOperationId() As System.Guid
            Get
                Return _recordOperationId
            End Get
        End Property
        ''' <summary>
        ''' Shared across instances of this class.
        ''' </summary>
        Private Shared _recordOperationId As System.Guid

    End Class

End Namespace
