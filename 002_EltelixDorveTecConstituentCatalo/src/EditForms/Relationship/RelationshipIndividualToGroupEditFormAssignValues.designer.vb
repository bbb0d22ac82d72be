Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship

Namespace EditForms.Relationship

<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
 ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png","RelationshipIndividualToGroupEditForm (Assign Values)")>  _
Public NotInheritable Class RelationshipIndividualToGroupEditFormAssignValues
    Inherits FormDataAssignValues(Of RelationshipIndividualToGroupEditFormData)

    Public Property RECIPROCALTYPECODEID As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))

    Public Property RELATIONSHIPTYPECODEID As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))

    Public Property STARTDATE As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.DateTime))

    Public Property ENDDATE As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.DateTime))

    Public Property COMMENTS As Global.System.Activities.InArgument(Of String)

    Public Property PRIMARYSOFTCREDITRELATIONSHIPEXISTS As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Boolean))

    Public Property PRIMARYSOFTCREDITMATCHFACTOR As Global.System.Activities.InArgument(Of Decimal)

    Public Property RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Boolean))

    Public Property RECIPROCALSOFTCREDITMATCHFACTOR As Global.System.Activities.InArgument(Of Decimal)

    Public Property PRIMARYRECOGNITIONTYPECODEID As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))

    Public Property RECIPROCALRECOGNITIONTYPECODEID As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))

    Protected Overloads Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As RelationshipIndividualToGroupEditFormData)

        If Me.RECIPROCALTYPECODEID.Expression IsNot Nothing Then
            fd.RECIPROCALTYPECODEID = Me.RECIPROCALTYPECODEID.Get(context)
        End If
        If Me.RELATIONSHIPTYPECODEID.Expression IsNot Nothing Then
            fd.RELATIONSHIPTYPECODEID = Me.RELATIONSHIPTYPECODEID.Get(context)
        End If
        If Me.STARTDATE.Expression IsNot Nothing Then
            fd.STARTDATE = Me.STARTDATE.Get(context)
        End If
        If Me.ENDDATE.Expression IsNot Nothing Then
            fd.ENDDATE = Me.ENDDATE.Get(context)
        End If
        If Me.COMMENTS.Expression IsNot Nothing Then
            fd.COMMENTS = Me.COMMENTS.Get(context)
        End If
        If Me.PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then
            fd.PRIMARYSOFTCREDITRELATIONSHIPEXISTS = Me.PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Get(context)
        End If
        If Me.PRIMARYSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then
            fd.PRIMARYSOFTCREDITMATCHFACTOR = Me.PRIMARYSOFTCREDITMATCHFACTOR.Get(context)
        End If
        If Me.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then
            fd.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = Me.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Get(context)
        End If
        If Me.RECIPROCALSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then
            fd.RECIPROCALSOFTCREDITMATCHFACTOR = Me.RECIPROCALSOFTCREDITMATCHFACTOR.Get(context)
        End If
        If Me.PRIMARYRECOGNITIONTYPECODEID.Expression IsNot Nothing Then
            fd.PRIMARYRECOGNITIONTYPECODEID = Me.PRIMARYRECOGNITIONTYPECODEID.Get(context)
        End If
        If Me.RECIPROCALRECOGNITIONTYPECODEID.Expression IsNot Nothing Then
            fd.RECIPROCALRECOGNITIONTYPECODEID = Me.RECIPROCALRECOGNITIONTYPECODEID.Get(context)
        End If
    End Sub
End Class

End Namespace
