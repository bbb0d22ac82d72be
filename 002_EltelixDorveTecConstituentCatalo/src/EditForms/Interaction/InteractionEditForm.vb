' Wraps the interaction move form and the interaction response form as Windows Workflow Foundation
' activities, each tied to one form-data type. Activities that load pass the service provider and
' record ID straight to the web API client's LoadData and return its result unchanged. Assign
' activities copy bound InArgument values onto the form data. Save activities add only catalog
' descriptors to their base class. The move form's edit and assign-values activities declare the
' same nine inputs and copy them by the same rule, so both lists must change together; the
' response activities take no inputs at all.
Imports System.Activities
Imports Eltelix.DorveTec.Metadata

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Interaction
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports System.ComponentModel

Namespace EditForms.Interaction

#Region "InteractionMoveEditForm2"

    ''' <summary>
    ''' Edit activity for the move form, typed to InteractionMoveEditForm2Data; it pairs a record
    ''' load with optional caller-supplied field values.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "InteractionMoveEditForm2")>
    <System.ComponentModel.Designer(GetType(EditFormDesigner))>
    Public NotInheritable Class InteractionMoveEditForm2
        Inherits EditForm(Of InteractionMoveEditForm2Data)

        ''' <summary>
        ''' Each property is an optional workflow input: if it is left unbound, its Expression stays
        ''' Nothing and the matching form field is not touched. The Nullable Guid and DateTime types
        ''' let a bound expression supply Nothing to clear a field.
        ''' </summary>
        Public Property INTERACTIONTYPECODEID As InArgument(Of System.Nullable(Of Guid))
        Public Property OBJECTIVE As InArgument(Of String)
        Public Property FUNDRAISERID As InArgument(Of System.Nullable(Of Guid))
        Public Property EXPECTEDDATE As InArgument(Of System.Nullable(Of DateTime))
        Public Property ACTUALDATE As InArgument(Of System.Nullable(Of DateTime))
        ''' <summary>
        ''' Unlike the other inputs, STATUSCODE uses the form data's own enum and is not nullable,
        ''' so this argument cannot clear the status, only set it.
        ''' </summary>
        Public Property STATUSCODE As InArgument(Of InteractionMoveEditForm2Data.STATUSCODEVALUES)
        Public Property COMMENT As InArgument(Of String)
        Public Property INTERACTIONCATEGORYID As InArgument(Of System.Nullable(Of Guid))
        Public Property INTERACTIONSUBCATEGORYID As InArgument(Of System.Nullable(Of Guid))

        ''' <summary>
        ''' Copies each bound argument into fd, one field at a time. The Expression check separates
        ''' "not bound" from "bound to Nothing". For example, with only OBJECTIVE and ACTUALDATE
        ''' bound, those two fields are overwritten, ACTUALDATE even when its expression yields
        ''' Nothing, while the other seven keep whatever fd already held.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As InteractionMoveEditForm2Data)
            ' Get is called only for bound arguments, so unbound ones are never evaluated against
            ' the context.
            If Me.INTERACTIONTYPECODEID.Expression IsNot Nothing Then
                fd.INTERACTIONTYPECODEID = Me.INTERACTIONTYPECODEID.Get(context)
            End If
            If Me.OBJECTIVE.Expression IsNot Nothing Then
                fd.OBJECTIVE = Me.OBJECTIVE.Get(context)
            End If
            If Me.FUNDRAISERID.Expression IsNot Nothing Then
                fd.FUNDRAISERID = Me.FUNDRAISERID.Get(context)
            End If
            If Me.EXPECTEDDATE.Expression IsNot Nothing Then
                fd.EXPECTEDDATE = Me.EXPECTEDDATE.Get(context)
            End If
            If Me.ACTUALDATE.Expression IsNot Nothing Then
                fd.ACTUALDATE = Me.ACTUALDATE.Get(context)
            End If
            ' A bound STATUSCODE always writes an enum value, replacing the status fd held before.
            If Me.STATUSCODE.Expression IsNot Nothing Then
                fd.STATUSCODE = Me.STATUSCODE.Get(context)
            End If
            If Me.COMMENT.Expression IsNot Nothing Then
                fd.COMMENT = Me.COMMENT.Get(context)
            End If
            If Me.INTERACTIONCATEGORYID.Expression IsNot Nothing Then
                fd.INTERACTIONCATEGORYID = Me.INTERACTIONCATEGORYID.Get(context)
            End If
            If Me.INTERACTIONSUBCATEGORYID.Expression IsNot Nothing Then
                fd.INTERACTIONSUBCATEGORYID = Me.INTERACTIONSUBCATEGORYID.Get(context)
            End If
        End Sub

        ''' <summary>
        ''' Returns exactly what the client's LoadData gives for recordId, with no check or change
        ''' here. Provider and recordId are forwarded as received.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As InteractionMoveEditForm2Data
            Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Interaction.InteractionMoveEditForm2.LoadData(provider, recordId)
        End Function

        ''' <summary>
        ''' The three catalog properties return fixed strings that name the spec, describe it and
        ''' give its record type; no instance state is involved.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Interaction Move Edit Form 2"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Edit form for a move interaction."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Interaction"
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Assign-only counterpart of the edit activity: it has the same nine arguments and the same
    ''' copy rule, but it defines no load step and no catalog descriptors. The fd it fills is
    ''' therefore supplied by its base class, not by a LoadData call here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "InteractionMoveEditForm2 (Assign Values)")>
    Public NotInheritable Class InteractionMoveEditForm2AssignValues
        Inherits FormDataAssignValues(Of InteractionMoveEditForm2Data)

        Public Property INTERACTIONTYPECODEID As InArgument(Of System.Nullable(Of Guid))
        Public Property OBJECTIVE As InArgument(Of String)
        Public Property FUNDRAISERID As InArgument(Of System.Nullable(Of Guid))
        Public Property EXPECTEDDATE As InArgument(Of System.Nullable(Of DateTime))
        Public Property ACTUALDATE As InArgument(Of System.Nullable(Of DateTime))
        Public Property STATUSCODE As InArgument(Of InteractionMoveEditForm2Data.STATUSCODEVALUES)
        Public Property COMMENT As InArgument(Of String)
        Public Property INTERACTIONCATEGORYID As InArgument(Of System.Nullable(Of Guid))
        Public Property INTERACTIONSUBCATEGORYID As InArgument(Of System.Nullable(Of Guid))

        ''' <summary>
        ''' Same body as the edit activity's method, field for field. A field added to or removed
        ''' from one must be mirrored in the other, or the two activities will treat the form
        ''' differently.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As InteractionMoveEditForm2Data)
            If Me.INTERACTIONTYPECODEID.Expression IsNot Nothing Then
                fd.INTERACTIONTYPECODEID = Me.INTERACTIONTYPECODEID.Get(context)
            End If
            If Me.OBJECTIVE.Expression IsNot Nothing Then
                fd.OBJECTIVE = Me.OBJECTIVE.Get(context)
            End If
            If Me.FUNDRAISERID.Expression IsNot Nothing Then
                fd.FUNDRAISERID = Me.FUNDRAISERID.Get(context)
            End If
            If Me.EXPECTEDDATE.Expression IsNot Nothing Then
                fd.EXPECTEDDATE = Me.EXPECTEDDATE.Get(context)
            End If
            If Me.ACTUALDATE.Expression IsNot Nothing Then
                fd.ACTUALDATE = Me.ACTUALDATE.Get(context)
            End If
            If Me.STATUSCODE.Expression IsNot Nothing Then
                fd.STATUSCODE = Me.STATUSCODE.Get(context)
            End If
            If Me.COMMENT.Expression IsNot Nothing Then
                fd.COMMENT = Me.COMMENT.Get(context)
            End If
            If Me.INTERACTIONCATEGORYID.Expression IsNot Nothing Then
                fd.INTERACTIONCATEGORYID = Me.INTERACTIONCATEGORYID.Get(context)
            End If
            If Me.INTERACTIONSUBCATEGORYID.Expression IsNot Nothing Then
                fd.INTERACTIONSUBCATEGORYID = Me.INTERACTIONSUBCATEGORYID.Get(context)
            End If
        End Sub

    End Class

#End Region

#Region "InteractionResponseEditForm"

    ''' <summary>
    ''' Load-only activity for the response form; it declares no input arguments and only fetches
    ''' the record's form data.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "InteractionResponseEditForm (Load)")> _
<System.ComponentModel.Designer(GetType(EditFormLoadDesigner))> _
    Public NotInheritable Class InteractionResponseEditFormLoad
        Inherits EditFormLoad(Of InteractionResponseEditFormData)

        ''' <summary>
        ''' Makes the same client call as InteractionResponseEditForm, so both activities yield the
        ''' same form data for a given record ID.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As InteractionResponseEditFormData
            Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Interaction.InteractionResponseEditForm.LoadData(provider, recordId)
        End Function

        ''' <summary>
        ''' These three strings are identical across the response load, save and edit activities, so
        ''' all three report themselves as the same catalog spec.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Interaction Response Edit Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This form is used to add and edit interaction responses."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Interaction"
            End Get
        End Property
    End Class


    ''' <summary>
    ''' Save activity for the response form. It defines only the three catalog descriptors and takes
    ''' all other behaviour from EditFormSave.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "InteractionResponseEditForm (Save)")> _
<System.ComponentModel.Designer(GetType(EditFormSaveDesigner))> _
    Public NotInheritable Class InteractionResponseEditFormSave
        Inherits EditFormSave(Of InteractionResponseEditFormData)

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Interaction Response Edit Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This form is used to add and edit interaction responses."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Interaction"
            End Get
        End Property
    End Class


    ''' <summary>
    ''' Edit activity for the response form; it loads the record like the load activity but
    ''' contributes no field values of its own.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "InteractionResponseEditForm")> _
<System.ComponentModel.Designer(GetType(EditFormDesigner))> _
    Public NotInheritable Class InteractionResponseEditForm
        Inherits EditForm(Of InteractionResponseEditFormData)

        Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As InteractionResponseEditFormData)
            'There are no data entry fields on this form, 
            '   so there is nothing to assign. 
            '   The response readonly info is assigned when the forms data is loaded.
        End Sub

        ''' <summary>
        ''' Identical to the load activity's call, so the edit activity starts from the same data
        ''' the load activity would return.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As InteractionResponseEditFormData
            Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Interaction.InteractionResponseEditForm.LoadData(provider, recordId)
        End Function

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Interaction Response Edit Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "This form is used to add and edit interaction responses."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Interaction"
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Assign-values counterpart with no arguments; running it leaves the form data exactly as it
    ''' was passed in.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "InteractionResponseEditForm (Assign Values)")> _
    Public NotInheritable Class InteractionResponseEditFormAssignValues
        Inherits FormDataAssignValues(Of InteractionResponseEditFormData)

        Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As InteractionResponseEditFormData)
            'There are no data entry fields on this form, 
            '   so there is nothing to assign. 
            '   The response readonly info is assigned when the forms data is loaded.
        End Sub

    End Class

#End Region

End Namespace
