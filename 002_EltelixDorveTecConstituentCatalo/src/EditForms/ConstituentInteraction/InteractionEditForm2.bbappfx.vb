' Supplies three workflow activities for the second interaction edit form data type. The first
' loads a record through the web API client. The second has only catalog properties and inherits
' its save behaviour from EditFormSave. The third merges bound inputs into the form data. The load
' and save activities report the same catalog name, description and record type, which ties them
' to one spec. The assign activity covers eight fields, adding EVENTID to the first form's seven,
' and writes a field only when its argument has a bound expression.
Imports System
Imports System.Activities
Imports System.ComponentModel

Imports Eltelix.DorveTec.Workflow.CatalogActivities

Imports Cat = Eltelix.DorveTec.Workflow.CatalogActivities  'shorthand alias for readability
Imports BBWA = Eltelix.DorveTec.WebAPI
Imports CAIC = Eltelix.DorveTec.Constituent.Catalog.WebApiClient

Namespace EditForms.ConstituentInteraction
    ''' <summary>
    ''' Adds nothing beyond the catalog strings. Any save behaviour comes from EditFormSave, with
    ''' InteractionEditForm2Data as the data type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "InteractionEditForm2 (Save)")> _
    <Designer(GetType(EditFormSaveDesigner))> _
    Public NotInheritable Class InteractionEditForm2Save
        Inherits EditFormSave(Of CAIC.EditForms.ConstituentInteraction.InteractionEditForm2Data)

#Region "Catalog Specification"
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Interaction Edit Form 2"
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

    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")> _
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "InteractionEditForm2 (Load)")> _
    <Designer(GetType(EditFormLoadDesigner))> _
    Public NotInheritable Class InteractionEditForm2Load
        Inherits EditFormLoad(Of CAIC.EditForms.ConstituentInteraction.InteractionEditForm2Data)

#Region "Catalog Specification"

        ''' <summary>
        ''' These strings match the save activity's exactly, so both activities describe the same
        ''' spec and record type.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Interaction Edit Form 2"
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
#End Region 'Catalog Specification

        ''' <summary>
        ''' Delegates to the client's LoadData for InteractionEditForm2 with the given provider and
        ''' record id and returns the result as it is. Unlike the first form's combined activity,
        ''' this one merges no inputs.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As BBWA.DorveTecWebServiceProvider, ByVal recordId As String) As CAIC.EditForms.ConstituentInteraction.InteractionEditForm2Data
            Return CAIC.EditForms.ConstituentInteraction.InteractionEditForm2.LoadData(provider, recordId)
        End Function

    End Class

    ''' <summary>
    ''' The STATUSCODE argument here uses the enumeration nested in InteractionEditForm2Data, not
    ''' the one in the first form's data. The two enumerations are distinct types, so a value of one
    ''' cannot be bound to the other.
    ''' </summary>
    <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "InteractionEditForm2 (Assign Values)")> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class InteractionEditForm2AssignValues
        Inherits FormDataAssignValues(Of CAIC.EditForms.ConstituentInteraction.InteractionEditForm2Data)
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
        Public Property STATUSCODE As InArgument(Of CAIC.EditForms.ConstituentInteraction.InteractionEditForm2Data.STATUSCODEVALUES)
        '''<summary>
        ''' Gets or sets the COMMENT input variable.
        '''</summary>
        Public Property COMMENT As InArgument(Of String)
        '''<summary>
        ''' Gets or sets the EVENTID input variable.
        '''</summary>
        Public Property EVENTID As InArgument(Of Nullable(Of Guid))
        ''' <summary>
        ''' A field is overwritten only when its input is bound, and a bound expression that
        ''' evaluates to Nothing clears the field. For example, binding only EVENTID and ACTUALDATE
        ''' changes those two fields and leaves the other six as they were in fd.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As CAIC.EditForms.ConstituentInteraction.InteractionEditForm2Data)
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
            ' EVENTID is the one field this data type has beyond the first form's set. Leaving it
            ' unbound keeps fd's existing EVENTID.
            If Me.EVENTID.Expression IsNot Nothing Then
                fd.EVENTID = Me.EVENTID.Get(context)
            End If
        End Sub
    End Class

End Namespace
