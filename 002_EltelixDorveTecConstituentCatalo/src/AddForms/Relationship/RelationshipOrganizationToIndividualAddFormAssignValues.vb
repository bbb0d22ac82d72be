' Standalone workflow activity that overrides fields of an existing form data object for the first
' add form variant, without loading or saving anything. Each InArgument corresponds to a field of
' the same name. AssignValuesToFormData writes a field only when its argument is bound, so a
' workflow can change a few fields and leave the rest as loaded. Its properties and copying logic
' are the same as those inside the combined add form activity for this data type.
Namespace AddForms.Relationship
   <Global.System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
   <Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "RelationshipOrganizationToIndividualAddForm (Assign Values)")>
   Public NotInheritable Class RelationshipOrganizationToIndividualAddFormAssignValues
      Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.FormDataAssignValues(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship.RelationshipOrganizationToIndividualAddFormData)

      ''' <summary>
      ''' Guid, Boolean and Date arguments are Nullable, so a bound expression may supply no value
      ''' at all.
      ''' </summary>
      Public Property RECIPROCALCONSTITUENTID As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))
      Public Property RECIPROCALTYPECODEID As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))
      Public Property RELATIONSHIPTYPECODEID As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))
      Public Property ISCONTACT As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Boolean))
      Public Property ISPRIMARYCONTACT As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Boolean))
      Public Property CONTACTTYPECODEID As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))
      Public Property STARTDATE As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Date))
      Public Property ENDDATE As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Date))
      Public Property POSITION As Global.System.Activities.InArgument(Of String)
      Public Property ISPRIMARYBUSINESS As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Boolean))
      Public Property ISMATCHINGGIFTRELATIONSHIP As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Boolean))
      ''' <summary>
      ''' There are eleven independent blocks, one per argument. Adding a field means adding a
      ''' property and one more block of the same shape.
      ''' </summary>
      Protected Overrides Sub AssignValuesToFormData(context As Global.System.Activities.CodeActivityContext, fd As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship.RelationshipOrganizationToIndividualAddFormData)

         ' Binding, not value, decides the write. An unbound argument leaves the field untouched,
         ' while a bound one is always written, even when it evaluates to Nothing.
         If (Me.RECIPROCALCONSTITUENTID.Expression IsNot Nothing) Then
            fd.RECIPROCALCONSTITUENTID = Me.RECIPROCALCONSTITUENTID.Get(context)
         End If

         If (Me.RECIPROCALTYPECODEID.Expression IsNot Nothing) Then
            fd.RECIPROCALTYPECODEID = Me.RECIPROCALTYPECODEID.Get(context)
         End If

         If (Me.RELATIONSHIPTYPECODEID.Expression IsNot Nothing) Then
            fd.RELATIONSHIPTYPECODEID = Me.RELATIONSHIPTYPECODEID.Get(context)
         End If

         If (Me.ISCONTACT.Expression IsNot Nothing) Then
            fd.ISCONTACT = Me.ISCONTACT.Get(context)
         End If

         If (Me.ISPRIMARYCONTACT.Expression IsNot Nothing) Then
            fd.ISPRIMARYCONTACT = Me.ISPRIMARYCONTACT.Get(context)
         End If

         If (Me.CONTACTTYPECODEID.Expression IsNot Nothing) Then
            fd.CONTACTTYPECODEID = Me.CONTACTTYPECODEID.Get(context)
         End If

         ' Example: STARTDATE is bound to an expression returning Nothing and ENDDATE is unbound.
         ' Then fd.STARTDATE is cleared and fd.ENDDATE keeps its earlier value, because the two
         ' dates are assigned independently.
         If (Me.STARTDATE.Expression IsNot Nothing) Then
            fd.STARTDATE = Me.STARTDATE.Get(context)
         End If

         If (Me.ENDDATE.Expression IsNot Nothing) Then
            fd.ENDDATE = Me.ENDDATE.Get(context)
         End If

         ' POSITION is a String argument, so a bound expression yielding Nothing or an empty
         ' string is passed through as is.
         If (Me.POSITION.Expression IsNot Nothing) Then
            fd.POSITION = Me.POSITION.Get(context)
         End If

         If (Me.ISPRIMARYBUSINESS.Expression IsNot Nothing) Then
            fd.ISPRIMARYBUSINESS = Me.ISPRIMARYBUSINESS.Get(context)
         End If

         If (Me.ISMATCHINGGIFTRELATIONSHIP.Expression IsNot Nothing) Then
            fd.ISMATCHINGGIFTRELATIONSHIP = Me.ISMATCHINGGIFTRELATIONSHIP.Get(context)
         End If
      End Sub
   End Class
End Namespace
