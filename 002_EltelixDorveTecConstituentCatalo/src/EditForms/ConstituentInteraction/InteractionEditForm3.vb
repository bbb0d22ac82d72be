' Exposes Interaction Edit Form 3 as a workflow activity over InteractionEditForm3Data. It has ten
' input arguments, two of which carry interaction category and subcategory ids.
' ExecuteDataFormLoad obtains the record's data from the web API client. AssignValuesToFormData
' copies into the data object only the arguments that have a bound expression, so unbound fields
' keep their prior values. Fixed CatalogSpec strings identify the form, and
' InteractionEditForm3Load and InteractionEditForm3Save report the same three strings.
Imports System.Activities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentInteraction

Namespace EditForms.ConstituentInteraction

    ''' <summary>
    ''' EditFormDesigner provides design-time support, and ActivityToolboxInfo names the toolbox
    ''' image and the label "InteractionEditForm3".
    ''' </summary>
    <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
     ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "InteractionEditForm3"), _
     System.ComponentModel.Designer(GetType(EditFormDesigner))> _
    Public NotInheritable Class InteractionEditForm3
        Inherits EditForm(Of InteractionEditForm3Data)

        ''' <summary>
        ''' Each argument is optional in effect: it only reaches fd when an expression is bound to
        ''' it.
        ''' </summary>
        Public Property INTERACTIONTYPECODEID As InArgument(Of System.Nullable(Of Guid))

        Public Property OBJECTIVE As InArgument(Of System.String)

        Public Property FUNDRAISERID As InArgument(Of System.Nullable(Of Guid))

        Public Property EXPECTEDDATE As InArgument(Of System.Nullable(Of DateTime))

        Public Property ACTUALDATE As InArgument(Of System.Nullable(Of DateTime))

        ''' <summary>
        ''' An enum argument rather than a nullable one, so once bound it always yields a concrete
        ''' status value.
        ''' </summary>
        Public Property STATUSCODE As InArgument(Of InteractionEditForm3Data.STATUSCODEVALUES)

        Public Property COMMENT As InArgument(Of System.String)

        Public Property EVENTID As InArgument(Of System.Nullable(Of Guid))

        ''' <summary>
        ''' Category and subcategory are copied independently. Binding only INTERACTIONCATEGORYID
        ''' changes the category and leaves any existing subcategory id in fd unchanged.
        ''' </summary>
        Public Property INTERACTIONCATEGORYID As InArgument(Of System.Nullable(Of Guid))

        Public Property INTERACTIONSUBCATEGORYID As InArgument(Of System.Nullable(Of Guid))

        ''' <summary>
        ''' Writes directly into the passed fd and returns nothing. A bound argument that evaluates
        ''' to Nothing clears its field, whereas an unbound one leaves it as it is. For instance,
        ''' COMMENT bound to Nothing sets fd.COMMENT to Nothing.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As InteractionEditForm3Data)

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

            ' Same bound-expression rule as the eight checks above, applied to the two category
            ' fields.
            If INTERACTIONCATEGORYID.Expression IsNot Nothing Then
                fd.INTERACTIONCATEGORYID = INTERACTIONCATEGORYID.Get(context)
            End If

            If INTERACTIONSUBCATEGORYID.Expression IsNot Nothing Then
                fd.INTERACTIONSUBCATEGORYID = INTERACTIONSUBCATEGORYID.Get(context)
            End If

        End Sub

        ''' <summary>
        ''' Delegates to the static LoadData of the client-side InteractionEditForm3, passing
        ''' provider and recordId through, and returns that object without changes.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentInteraction.InteractionEditForm3Data

            Dim fd As InteractionEditForm3Data = Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentInteraction.InteractionEditForm3.LoadData(provider, recordId)

            Return fd
        End Function

        ''' <summary>
        ''' These three properties return literals and do not depend on instance state.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Interaction Edit Form 3"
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
