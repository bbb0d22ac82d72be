' Defines two workflow activities that work on the constituent interaction edit form data from the
' web API client. InteractionEditForm fetches that data for a record id through the provider, and
' it merges workflow inputs into the data. InteractionEditFormAssignValues merges the same seven
' inputs into form data that it is handed. Both copy a field only when its argument has a bound
' expression, so unbound inputs leave the existing values in place. The base classes decide when
' loading and assigning run; the code here supplies only the load call and the field mapping.
Imports System
Imports System.Activities
Imports System.ComponentModel

Imports Eltelix.DorveTec.Workflow.CatalogActivities

Imports Cat = Eltelix.DorveTec.Workflow.CatalogActivities  'shorthand alias for readability
Imports BBWA = Eltelix.DorveTec.WebAPI
Imports CAIC = Eltelix.DorveTec.Constituent.Catalog.WebApiClient

Namespace EditForms.ConstituentInteraction
    ''' <summary>
    ''' Activity whose catalog properties name the spec and record type it serves. Its load step
    ''' reads the record through the client's LoadData, and its assign step merges bound inputs into
    ''' that data.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <Designer(GetType(EditFormDesigner))> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "InteractionEditForm")> _
    Public NotInheritable Class InteractionEditForm
        Inherits EditForm(Of CAIC.EditForms.ConstituentInteraction.InteractionEditFormData)

#Region "Catalog Specification"
        ''' <summary>
        ''' The three catalog properties return fixed strings, so every instance reports the same
        ''' name, description and record type whatever its inputs are.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Interaction Edit Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Edit form for an interaction."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Constituent Interaction"
            End Get
        End Property
#End Region ' Catalog Specification

#Region "State-based Activity Inputs"
        ''' <summary>
        ''' Each input matches one form data field with the same name and type. Leaving an input
        ''' unbound means its field is not touched.
        ''' </summary>
        Public Property INTERACTIONTYPECODEID As InArgument(Of Nullable(Of Guid))
        Public Property OBJECTIVE As InArgument(Of String)
        Public Property FUNDRAISERID As InArgument(Of Nullable(Of Guid))
        Public Property EXPECTEDDATE As InArgument(Of Nullable(Of Date))
        Public Property ACTUALDATE As InArgument(Of Nullable(Of Date))
        Public Property STATUSCODE As InArgument(Of CAIC.EditForms.ConstituentInteraction.InteractionEditFormData.STATUSCODEVALUES)
        Public Property COMMENT As InArgument(Of String)
#End Region ' State-based Activity Inputs

        Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As CAIC.EditForms.ConstituentInteraction.InteractionEditFormData)
            ' Testing Expression rather than the evaluated value separates "not bound" from "bound
            ' to Nothing". An unbound input skips its field, while a bound expression that yields
            ' Nothing clears it. For example, with only OBJECTIVE and STATUSCODE bound, those two
            ' fields are overwritten and the other five keep whatever the loaded data held.
            If INTERACTIONTYPECODEID.Expression IsNot Nothing Then
                fd.INTERACTIONTYPECODEID = Me.INTERACTIONTYPECODEID.Get(context)
            End If
            If OBJECTIVE.Expression IsNot Nothing Then
                fd.OBJECTIVE = Me.OBJECTIVE.Get(context)
            End If
            If FUNDRAISERID.Expression IsNot Nothing Then
                fd.FUNDRAISERID = Me.FUNDRAISERID.Get(context)
            End If
            If EXPECTEDDATE.Expression IsNot Nothing Then
                fd.EXPECTEDDATE = Me.EXPECTEDDATE.Get(context)
            End If
            If ACTUALDATE.Expression IsNot Nothing Then
                fd.ACTUALDATE = Me.ACTUALDATE.Get(context)
            End If
            ' STATUSCODE takes a value of the STATUSCODEVALUES enumeration nested in this form
            ' data type, so no conversion happens here.
            If STATUSCODE.Expression IsNot Nothing Then
                fd.STATUSCODE = Me.STATUSCODE.Get(context)
            End If
            If COMMENT.Expression IsNot Nothing Then
                fd.COMMENT = Me.COMMENT.Get(context)
            End If
        End Sub

        ''' <summary>
        ''' Passes the record id and provider straight to the client's LoadData and returns its
        ''' result unchanged. This method does not check the id.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As BBWA.DorveTecWebServiceProvider, ByVal recordId As String) As CAIC.EditForms.ConstituentInteraction.InteractionEditFormData
            Return CAIC.EditForms.ConstituentInteraction.InteractionEditForm.LoadData(provider, recordId)
        End Function
    End Class

    ''' <summary>
    ''' Performs the same seven-field merge as InteractionEditForm, but it has no load step and no
    ''' catalog properties. It only updates form data supplied by its base class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "InteractionEditForm (Assign Values)")> _
    Public NotInheritable Class InteractionEditFormAssignValues
        Inherits FormDataAssignValues(Of CAIC.EditForms.ConstituentInteraction.InteractionEditFormData)
        '''<summary>
        ''' Gets or sets the INTERACTIONTYPECODEID input variable.
        '''</summary>
        Public Property INTERACTIONTYPECODEID As InArgument(Of Nullable(Of Guid))
        '''<summary>
        ''' Gets or sets the OBJECTIVE input variable.
        '''</summary>
        Public Property OBJECTIVE As InArgument(Of String)
        '''<summary>
        ''' Gets or sets the FUNDRAISERID input variable.
        '''</summary>
        Public Property FUNDRAISERID As InArgument(Of Nullable(Of Guid))
        '''<summary>
        ''' Gets or sets the EXPECTEDDATE input variable.
        '''</summary>
        Public Property EXPECTEDDATE As InArgument(Of Nullable(Of Date))
        '''<summary>
        ''' Gets or sets the ACTUALDATE input variable.
        '''</summary>
        Public Property ACTUALDATE As InArgument(Of Nullable(Of Date))
        '''<summary>
        ''' Gets or sets the STATUSCODE input variable.
        '''</summary>
        Public Property STATUSCODE As InArgument(Of CAIC.EditForms.ConstituentInteraction.InteractionEditFormData.STATUSCODEVALUES)
        '''<summary>
        ''' Gets or sets the COMMENT input variable.
        '''</summary>
        Public Property COMMENT As InArgument(Of String)
        ''' <summary>
        ''' Uses the same bound-only rule and field order as the other activity's merge. A new form
        ''' data field needs a matching input and branch in both classes before either can set it.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As CAIC.EditForms.ConstituentInteraction.InteractionEditFormData)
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
        End Sub
    End Class
End Namespace
