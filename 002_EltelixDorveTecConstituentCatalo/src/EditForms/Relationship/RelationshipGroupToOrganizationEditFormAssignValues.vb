' Workflow activity that writes bound argument values onto an existing group-to-organization
' relationship form data object. It inherits FormDataAssignValues for the same form data type that
' RelationshipGroupToOrganizationEditForm uses. It overrides only the assignment step, and that
' step copies the same twelve fields by the same rule as the edit form activity. If the form data
' gains or loses a field, both mappings have to change together, or one activity will set a field
' that the other ignores.
Imports System
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.Relationship
    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>  _
    <Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "RelationshipGroupToOrganizationEditForm (Assign Values)")>  _
    Public NotInheritable Class RelationshipGroupToOrganizationEditFormAssignValues
        Inherits Eltelix.DorveTec.Workflow.CatalogActivities.FormDataAssignValues(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship.RelationshipGroupToOrganizationEditFormData)
        
        Public Property RECIPROCALTYPECODEID As InArgument(Of Guid?)
        
        Public Property RELATIONSHIPTYPECODEID As InArgument(Of Guid?)
        
        Public Property STARTDATE As InArgument(Of Date?)
        
        Public Property ENDDATE As InArgument(Of Date?)
        
        Public Property COMMENTS As InArgument(Of String)
        
        Public Property ISMATCHINGGIFTRELATIONSHIP As InArgument(Of Boolean?)
        
        Public Property PRIMARYSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of Boolean?)
        
        ''' <summary>
        ''' Because this argument is not nullable, binding it always writes a number, and the field
        ''' cannot be reset to empty through this activity.
        ''' </summary>
        Public Property PRIMARYSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)
        
        Public Property RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As InArgument(Of Boolean?)
        
        Public Property RECIPROCALSOFTCREDITMATCHFACTOR As InArgument(Of Decimal)
        
        Public Property PRIMARYRECOGNITIONTYPECODEID As InArgument(Of Guid?)
        
        Public Property RECIPROCALRECOGNITIONTYPECODEID As InArgument(Of Guid?)
        
        ''' <summary>
        ''' Applies each argument only when it has an Expression, so an unbound argument leaves fd's
        ''' existing value in place. A bound one replaces that value, even with Nothing for the
        ''' nullable types. Example: binding only COMMENTS to an empty-string expression changes
        ''' COMMENTS alone, and the other eleven fields keep what fd held.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship.RelationshipGroupToOrganizationEditFormData)
            ' The Expression test separates "left unset" from "set to an empty value". Dropping it
            ' would make every unbound argument overwrite fd.
            If(Not Me.RECIPROCALTYPECODEID.Expression Is Nothing) Then
                fd.RECIPROCALTYPECODEID = Me.RECIPROCALTYPECODEID.Get(context)
            End If
            If(Not Me.RELATIONSHIPTYPECODEID.Expression Is Nothing) Then
                fd.RELATIONSHIPTYPECODEID = Me.RELATIONSHIPTYPECODEID.Get(context)
            End If
            If(Not Me.STARTDATE.Expression Is Nothing) Then
                fd.STARTDATE = Me.STARTDATE.Get(context)
            End If
            If(Not Me.ENDDATE.Expression Is Nothing) Then
                fd.ENDDATE = Me.ENDDATE.Get(context)
            End If
            If(Not Me.COMMENTS.Expression Is Nothing) Then
                fd.COMMENTS = Me.COMMENTS.Get(context)
            End If
            If(Not Me.ISMATCHINGGIFTRELATIONSHIP.Expression Is Nothing) Then
                fd.ISMATCHINGGIFTRELATIONSHIP = Me.ISMATCHINGGIFTRELATIONSHIP.Get(context)
            End If
            If(Not Me.PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Expression Is Nothing) Then
                fd.PRIMARYSOFTCREDITRELATIONSHIPEXISTS = Me.PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Get(context)
            End If
            If(Not Me.PRIMARYSOFTCREDITMATCHFACTOR.Expression Is Nothing) Then
                fd.PRIMARYSOFTCREDITMATCHFACTOR = Me.PRIMARYSOFTCREDITMATCHFACTOR.Get(context)
            End If
            If(Not Me.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Expression Is Nothing) Then
                fd.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = Me.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Get(context)
            End If
            If(Not Me.RECIPROCALSOFTCREDITMATCHFACTOR.Expression Is Nothing) Then
                fd.RECIPROCALSOFTCREDITMATCHFACTOR = Me.RECIPROCALSOFTCREDITMATCHFACTOR.Get(context)
            End If
            If(Not Me.PRIMARYRECOGNITIONTYPECODEID.Expression Is Nothing) Then
                fd.PRIMARYRECOGNITIONTYPECODEID = Me.PRIMARYRECOGNITIONTYPECODEID.Get(context)
            End If
            ' The last mapping; the checks are independent, so their order does not affect the
            ' result.
            If(Not Me.RECIPROCALRECOGNITIONTYPECODEID.Expression Is Nothing) Then
                fd.RECIPROCALRECOGNITIONTYPECODEID = Me.RECIPROCALRECOGNITIONTYPECODEID.Get(context)
            End If
        End Sub
    End Class
End Namespace
