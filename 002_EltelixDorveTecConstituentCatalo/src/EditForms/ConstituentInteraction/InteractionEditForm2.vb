' Exposes Interaction Edit Form 2 as a workflow activity built on EditForm(Of
' InteractionEditForm2Data). ExecuteDataFormLoad fetches a record's InteractionEditForm2Data
' through the web API client. AssignValuesToFormData writes into a given data object only those
' fields whose input argument has a bound expression, and it leaves every other field as it
' already was. The three CatalogSpec properties return fixed strings that identify the form,
' describe it and name its record type.
Imports System.Activities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentInteraction

Namespace EditForms.ConstituentInteraction

    ''' <summary>
    ''' The Designer attribute attaches EditFormDesigner to this activity, and ActivityToolboxInfo
    ''' supplies its toolbox image resource and label. The generic argument fixes the data type that
    ''' both overrides receive and return.
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
     ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "InteractionEditForm2"), _
     System.ComponentModel.Designer(GetType(EditFormDesigner))> _
    Public NotInheritable Class InteractionEditForm2
        Inherits EditForm(Of InteractionEditForm2Data)

        ''' <summary>
        ''' Each InArgument here maps to the fd field of the same name. Leaving an argument unbound
        ''' leaves that field untouched rather than clearing it.
        ''' </summary>
        Public Property INTERACTIONTYPECODEID As InArgument(Of System.Nullable(Of Guid))

        Public Property OBJECTIVE As InArgument(Of System.String)

        Public Property FUNDRAISERID As InArgument(Of System.Nullable(Of Guid))

        Public Property EXPECTEDDATE As InArgument(Of System.Nullable(Of DateTime))

        Public Property ACTUALDATE As InArgument(Of System.Nullable(Of DateTime))

        ''' <summary>
        ''' STATUSCODE is not nullable, so a bound STATUSCODE always writes a STATUSCODEVALUES
        ''' member and can never clear the status.
        ''' </summary>
        Public Property STATUSCODE As InArgument(Of InteractionEditForm2Data.STATUSCODEVALUES)

        Public Property COMMENT As InArgument(Of System.String)

        Public Property EVENTID As InArgument(Of System.Nullable(Of Guid))

        ''' <summary>
        ''' Changes fd in place. The test is on Expression, not on the evaluated value, so a bound
        ''' expression that yields Nothing still overwrites the field. For example, EXPECTEDDATE
        ''' bound to Nothing sets fd.EXPECTEDDATE to Nothing, while an unbound EXPECTEDDATE keeps
        ''' the date fd already holds.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As InteractionEditForm2Data)

            If INTERACTIONTYPECODEID.Expression IsNot Nothing Then
                fd.INTERACTIONTYPECODEID = INTERACTIONTYPECODEID.Get(context)
            End If

            If OBJECTIVE.Expression IsNot Nothing Then
                fd.OBJECTIVE = OBJECTIVE.Get(context)
            End If

            If FUNDRAISERID.Expression IsNot Nothing Then
                fd.FUNDRAISERID = FUNDRAISERID.Get(context)
            End If

            If EXPECTEDDATE.Expression IsNot Nothing Then
                fd.EXPECTEDDATE = EXPECTEDDATE.Get(context)
            End If

            If ACTUALDATE.Expression IsNot Nothing Then
                fd.ACTUALDATE = ACTUALDATE.Get(context)
            End If

            If STATUSCODE.Expression IsNot Nothing Then
                fd.STATUSCODE = STATUSCODE.Get(context)
            End If

            If COMMENT.Expression IsNot Nothing Then
                fd.COMMENT = COMMENT.Get(context)
            End If

            If EVENTID.Expression IsNot Nothing Then
                fd.EVENTID = EVENTID.Get(context)
            End If

        End Sub

        ''' <summary>
        ''' Passes provider and recordId unchanged to the static LoadData of the web API client's
        ''' InteractionEditForm2 and returns its result as is. Context is not read here.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentInteraction.InteractionEditForm2Data

            Dim fd As InteractionEditForm2Data = Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentInteraction.InteractionEditForm2.LoadData(provider, recordId)

            Return fd
        End Function

        ''' <summary>
        ''' Constant strings, so every instance reports the same spec name, description and record
        ''' type.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Interaction Edit Form 2"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Edit form for an interaction."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Constituent Interaction"
            End Get
        End Property
    End Class

End Namespace
