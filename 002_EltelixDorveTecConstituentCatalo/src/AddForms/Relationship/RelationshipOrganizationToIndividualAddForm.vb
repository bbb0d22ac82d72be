' Workflow activity that pairs the relationship add form's data load with optional overrides of
' its fields. ExecuteDataFormLoad fetches a form data object for a context record through the web
' service provider. AssignValuesToFormData copies into a form data object only those input
' arguments that were bound in the workflow and leaves the other fields as they were. The four
' CatalogSpec properties return fixed strings naming the form, its description, its record type
' and the record type it is opened from.
Namespace AddForms.Relationship
   <Global.System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
   <Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "RelationshipOrganizationToIndividualAddForm")>
   <Global.System.ComponentModel.Designer(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.AddFormDesigner))>
   Public NotInheritable Class RelationshipOrganizationToIndividualAddForm
      Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.AddForm(Of Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship.RelationshipOrganizationToIndividualAddFormData)

      ''' <summary>
      ''' Each InArgument mirrors a field of the same name on the form data. The Guid, Boolean and
      ''' Date arguments are Nullable, so a bound expression can also supply no value.
      ''' </summary>
      Public Property RECIPROCALCONSTITUENTID As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))
      Public Property RECIPROCALTYPECODEID As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))
      Public Property RELATIONSHIPTYPECODEID As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))
      Public Property ISCONTACT As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Boolean))
      Public Property ISPRIMARYCONTACT As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Boolean))
      Public Property CONTACTTYPECODEID As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Global.System.Guid))
      Public Property STARTDATE As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Date))
      Public Property ENDDATE As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Date))
      ''' <summary>
      ''' POSITION is a plain String rather than a Nullable, since a String can already hold
      ''' Nothing.
      ''' </summary>
      Public Property POSITION As Global.System.Activities.InArgument(Of String)
      Public Property ISPRIMARYBUSINESS As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Boolean))
      Public Property ISMATCHINGGIFTRELATIONSHIP As Global.System.Activities.InArgument(Of Global.System.Nullable(Of Boolean))
      ''' <summary>
      ''' Each field has its own independent test, so the order of the blocks does not matter and an
      ''' unbound argument has no effect on the others.
      ''' </summary>
      Protected Overrides Sub AssignValuesToFormData(context As Global.System.Activities.CodeActivityContext, fd As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship.RelationshipOrganizationToIndividualAddFormData)

         ' Testing Expression rather than the value separates two cases. An argument left unbound
         ' keeps whatever fd already holds, while an argument bound to an expression always has
         ' its result written.
         If (Me.RECIPROCALCONSTITUENTID.Expression IsNot Nothing) Then
            fd.RECIPROCALCONSTITUENTID = Me.RECIPROCALCONSTITUENTID.Get(context)
         End If

         If (Me.RECIPROCALTYPECODEID.Expression IsNot Nothing) Then
            fd.RECIPROCALTYPECODEID = Me.RECIPROCALTYPECODEID.Get(context)
         End If

         If (Me.RELATIONSHIPTYPECODEID.Expression IsNot Nothing) Then
            fd.RELATIONSHIPTYPECODEID = Me.RELATIONSHIPTYPECODEID.Get(context)
         End If

         ' Example: fd arrives with ISCONTACT True. If this argument is bound to an expression
         ' that evaluates to Nothing, the field becomes Nothing; if the argument is unbound, True
         ' stays.
         If (Me.ISCONTACT.Expression IsNot Nothing) Then
            fd.ISCONTACT = Me.ISCONTACT.Get(context)
         End If

         If (Me.ISPRIMARYCONTACT.Expression IsNot Nothing) Then
            fd.ISPRIMARYCONTACT = Me.ISPRIMARYCONTACT.Get(context)
         End If

         If (Me.CONTACTTYPECODEID.Expression IsNot Nothing) Then
            fd.CONTACTTYPECODEID = Me.CONTACTTYPECODEID.Get(context)
         End If

         If (Me.STARTDATE.Expression IsNot Nothing) Then
            fd.STARTDATE = Me.STARTDATE.Get(context)
         End If

         If (Me.ENDDATE.Expression IsNot Nothing) Then
            fd.ENDDATE = Me.ENDDATE.Get(context)
         End If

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
      ''' <summary>
      ''' Delegates to the client's shared LoadData, passing the provider and contextRecordId; the
      ''' activity context parameter is not read here.
      ''' </summary>
      Protected Overrides Function ExecuteDataFormLoad(context As Global.System.Activities.CodeActivityContext, provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, contextRecordId As String) As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship.RelationshipOrganizationToIndividualAddFormData
         Dim result As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship.RelationshipOrganizationToIndividualAddFormData
         result = Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship.RelationshipOrganizationToIndividualAddForm.LoadData(provider, contextRecordId)
         Return result
      End Function

      ''' <summary>
      ''' These four overrides only return constant text and take no part in loading or assigning
      ''' data.
      ''' </summary>
      Public Overrides ReadOnly Property CatalogSpecName As String
         Get
            Return "Relationship Organization to Individual Add Form"
         End Get
      End Property

      Public Overrides ReadOnly Property CatalogSpecDescription As String
         Get
            Return "This form is used to add an organization to individual relationship record."
         End Get
      End Property

      Public Overrides ReadOnly Property CatalogSpecRecordType As String
         Get
            Return "Relationship"
         End Get
      End Property

      Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
         Get
            Return "Constituent"
         End Get
      End Property
   End Class
End Namespace
