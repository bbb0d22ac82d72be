' Workflow activity whose only override is AssignValuesToFormData on an InteractionEditForm3Data
' object. It declares no load method and no CatalogSpec properties. It copies the same ten fields
' as InteractionEditForm3 under the same rule: a field changes only when its argument has a bound
' expression.
Imports System.Activities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentInteraction

Namespace EditForms.ConstituentInteraction

    ''' <summary>
    ''' ActivityToolboxInfo shows this activity with the assign image and the label
    ''' "InteractionEditForm3 (Assign Values)". No Designer attribute is applied here.
    ''' </summary>
    <Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfo(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "InteractionEditForm3 (Assign Values)"), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class InteractionEditForm3AssignValues
        Inherits FormDataAssignValues(Of InteractionEditForm3Data)

        ''' <summary>
        ''' Each argument targets the matching field of fd. An unbound argument is skipped entirely.
        ''' </summary>
        Public Property INTERACTIONTYPECODEID As InArgument(Of System.Nullable(Of Guid))

        Public Property OBJECTIVE As InArgument(Of System.String)

        Public Property FUNDRAISERID As InArgument(Of System.Nullable(Of Guid))

        Public Property EXPECTEDDATE As InArgument(Of System.Nullable(Of DateTime))

        Public Property ACTUALDATE As InArgument(Of System.Nullable(Of DateTime))

        ''' <summary>
        ''' Non-nullable enum, so a bound STATUSCODE cannot clear the status. It always writes a
        ''' STATUSCODEVALUES member.
        ''' </summary>
        Public Property STATUSCODE As InArgument(Of InteractionEditForm3Data.STATUSCODEVALUES)

        Public Property COMMENT As InArgument(Of System.String)

        Public Property EVENTID As InArgument(Of System.Nullable(Of Guid))

        Public Property INTERACTIONCATEGORYID As InArgument(Of System.Nullable(Of Guid))

        Public Property INTERACTIONSUBCATEGORYID As InArgument(Of System.Nullable(Of Guid))

        ''' <summary>
        ''' Updates fd in place. Because the check is on Expression rather than on the value,
        ''' binding ACTUALDATE to Nothing clears fd.ACTUALDATE, while leaving it unbound keeps the
        ''' existing date.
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

            ' The category and subcategory checks are independent, so either id can change without
            ' the other.
            If INTERACTIONCATEGORYID.Expression IsNot Nothing Then
                fd.INTERACTIONCATEGORYID = INTERACTIONCATEGORYID.Get(context)
            End If

            If INTERACTIONSUBCATEGORYID.Expression IsNot Nothing Then
                fd.INTERACTIONSUBCATEGORYID = INTERACTIONSUBCATEGORYID.Get(context)
            End If

        End Sub


    End Class

End Namespace
