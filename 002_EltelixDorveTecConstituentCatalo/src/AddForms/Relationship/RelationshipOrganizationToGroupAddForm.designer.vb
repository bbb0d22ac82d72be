Option Strict On
Imports System.Activities

Namespace AddForms.Relationship
    ''' <summary>
    ''' This form is used to add an organization to constituent group relationship record.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
     Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "RelationshipOrganizationToGroupAddForm (Save)"), _
     Global.System.ComponentModel.Designer(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.AddFormSaveDesigner))> _
    Public NotInheritable Class RelationshipOrganizationToGroupAddFormSave
        Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.AddFormSave(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship.RelationshipOrganizationToGroupAddFormData)
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return ("Relationship Organization to Group Add Form")
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return ("This form is used to add an organization to constituent group relationship record.")
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return ("Relationship")
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                Return ("Constituent")
            End Get
        End Property

    End Class

    ''' <summary>
    ''' This form is used to add an organization to constituent group relationship record.
    ''' </summary>
    <global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0"), _
     global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "RelationshipOrganizationToGroupAddForm (Load)"), _
     global.System.ComponentModel.Designer(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.AddFormLoadDesigner))> _
    Public NotInheritable Class RelationshipOrganizationToGroupAddFormLoad
        Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.AddFormLoad(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship.RelationshipOrganizationToGroupAddFormData)

#Region "Must Override Methods"
        Protected Overrides Function ExecuteDataFormLoad(ByVal context As Global.System.Activities.CodeActivityContext, ByVal provider As Global.Eltelix.DorveTec.WebApi.DorveTecWebServiceProvider, ByVal contextRecordId As String) As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship.RelationshipOrganizationToGroupAddFormData
            Dim retVal As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship.RelationshipOrganizationToGroupAddFormData = Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship.RelationshipOrganizationToGroupAddForm.LoadData(provider, contextRecordId)

            Return retVal
        End Function

#End Region

        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return ("Relationship Organization to Group Add Form")
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return ("This form is used to add an organization to constituent group relationship record.")
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return ("Relationship")
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                Return ("Constituent")
            End Get
        End Property

    End Class

    <global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "RelationshipOrganizationToGroupAddForm (Assign Values)"), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class RelationshipOrganizationToGroupAddFormAssignValues
        Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.FormDataAssignValues(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship.RelationshipOrganizationToGroupAddFormData)

        Public Property RECIPROCALCONSTITUENTID As Global.System.Activities.InArgument(Of System.Nullable(Of Global.System.Guid))

        Public Property RECIPROCALTYPECODEID As Global.System.Activities.InArgument(Of System.Nullable(Of Global.System.Guid))

        Public Property RELATIONSHIPTYPECODEID As Global.System.Activities.InArgument(Of System.Nullable(Of Global.System.Guid))

        Public Property STARTDATE As Global.System.Activities.InArgument(Of System.Nullable(Of Global.System.DateTime))

        Public Property ENDDATE As Global.System.Activities.InArgument(Of System.Nullable(Of Global.System.DateTime))

        Public Property COMMENTS As Global.System.Activities.InArgument(Of String)

        Public Property ISMATCHINGGIFTRELATIONSHIP As Global.System.Activities.InArgument(Of System.Nullable(Of Boolean))

        Public Property PRIMARYSOFTCREDITRELATIONSHIPEXISTS As Global.System.Activities.InArgument(Of System.Nullable(Of Boolean))

        Public Property PRIMARYSOFTCREDITMATCHFACTOR As Global.System.Activities.InArgument(Of Decimal)

        Public Property RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As Global.System.Activities.InArgument(Of System.Nullable(Of Boolean))

        Public Property RECIPROCALSOFTCREDITMATCHFACTOR As Global.System.Activities.InArgument(Of Decimal)

        Public Property PRIMARYRECOGNITIONTYPECODEID As Global.System.Activities.InArgument(Of System.Nullable(Of Global.System.Guid))

        Public Property RECIPROCALRECOGNITIONTYPECODEID As Global.System.Activities.InArgument(Of System.Nullable(Of Global.System.Guid))

        Protected Overrides Sub AssignValuesToFormData(ByVal context As Global.System.Activities.CodeActivityContext, ByVal fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship.RelationshipOrganizationToGroupAddFormData)
             If RECIPROCALCONSTITUENTID.Expression IsNot Nothing Then
                 fd.RECIPROCALCONSTITUENTID = RECIPROCALCONSTITUENTID.Get(context)
             End If

             If RECIPROCALTYPECODEID.Expression IsNot Nothing Then
                 fd.RECIPROCALTYPECODEID = RECIPROCALTYPECODEID.Get(context)
             End If

             If RELATIONSHIPTYPECODEID.Expression IsNot Nothing Then
                 fd.RELATIONSHIPTYPECODEID = RELATIONSHIPTYPECODEID.Get(context)
             End If

             If STARTDATE.Expression IsNot Nothing Then
                 fd.STARTDATE = STARTDATE.Get(context)
             End If

             If ENDDATE.Expression IsNot Nothing Then
                 fd.ENDDATE = ENDDATE.Get(context)
             End If

             If COMMENTS.Expression IsNot Nothing Then
                 fd.COMMENTS = COMMENTS.Get(context)
             End If

             If ISMATCHINGGIFTRELATIONSHIP.Expression IsNot Nothing Then
                 fd.ISMATCHINGGIFTRELATIONSHIP = ISMATCHINGGIFTRELATIONSHIP.Get(context)
             End If

             If PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then
                 fd.PRIMARYSOFTCREDITRELATIONSHIPEXISTS = PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Get(context)
             End If

             If PRIMARYSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then
                 fd.PRIMARYSOFTCREDITMATCHFACTOR = PRIMARYSOFTCREDITMATCHFACTOR.Get(context)
             End If

             If RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then
                 fd.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Get(context)
             End If

             If RECIPROCALSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then
                 fd.RECIPROCALSOFTCREDITMATCHFACTOR = RECIPROCALSOFTCREDITMATCHFACTOR.Get(context)
             End If

             If PRIMARYRECOGNITIONTYPECODEID.Expression IsNot Nothing Then
                 fd.PRIMARYRECOGNITIONTYPECODEID = PRIMARYRECOGNITIONTYPECODEID.Get(context)
             End If

             If RECIPROCALRECOGNITIONTYPECODEID.Expression IsNot Nothing Then
                 fd.RECIPROCALRECOGNITIONTYPECODEID = RECIPROCALRECOGNITIONTYPECODEID.Get(context)
             End If

        End Sub
    End Class
    ''' <summary>
    ''' This form is used to add an organization to constituent group relationship record.
    ''' </summary>
    <global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
     global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "RelationshipOrganizationToGroupAddForm"), _
     global.System.ComponentModel.Designer(GetType(Global.Eltelix.DorveTec.Workflow.CatalogActivities.AddFormDesigner))> _
    Public NotInheritable Class RelationshipOrganizationToGroupAddForm
        Inherits Global.Eltelix.DorveTec.Workflow.CatalogActivities.AddForm(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship.RelationshipOrganizationToGroupAddFormData)
#Region "Customizable Form Properties"
        Public Property RECIPROCALCONSTITUENTID As Global.System.Activities.InArgument(Of System.Nullable(Of Global.System.Guid))

        Public Property RECIPROCALTYPECODEID As Global.System.Activities.InArgument(Of System.Nullable(Of Global.System.Guid))

        Public Property RELATIONSHIPTYPECODEID As Global.System.Activities.InArgument(Of System.Nullable(Of Global.System.Guid))

        Public Property STARTDATE As Global.System.Activities.InArgument(Of System.Nullable(Of Global.System.DateTime))

        Public Property ENDDATE As Global.System.Activities.InArgument(Of System.Nullable(Of Global.System.DateTime))

        Public Property COMMENTS As Global.System.Activities.InArgument(Of String)

        Public Property ISMATCHINGGIFTRELATIONSHIP As Global.System.Activities.InArgument(Of System.Nullable(Of Boolean))

        Public Property PRIMARYSOFTCREDITRELATIONSHIPEXISTS As Global.System.Activities.InArgument(Of System.Nullable(Of Boolean))

        Public Property PRIMARYSOFTCREDITMATCHFACTOR As Global.System.Activities.InArgument(Of Decimal)

        Public Property RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As Global.System.Activities.InArgument(Of System.Nullable(Of Boolean))

        Public Property RECIPROCALSOFTCREDITMATCHFACTOR As Global.System.Activities.InArgument(Of Decimal)

        Public Property PRIMARYRECOGNITIONTYPECODEID As Global.System.Activities.InArgument(Of System.Nullable(Of Global.System.Guid))

        Public Property RECIPROCALRECOGNITIONTYPECODEID As Global.System.Activities.InArgument(Of System.Nullable(Of Global.System.Guid))

#End Region

        Protected Overrides Sub AssignValuesToFormData(ByVal context As Global.System.Activities.CodeActivityContext, ByVal fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship.RelationshipOrganizationToGroupAddFormData)
             If RECIPROCALCONSTITUENTID.Expression IsNot Nothing Then
                 fd.RECIPROCALCONSTITUENTID = RECIPROCALCONSTITUENTID.Get(context)
             End If

             If RECIPROCALTYPECODEID.Expression IsNot Nothing Then
                 fd.RECIPROCALTYPECODEID = RECIPROCALTYPECODEID.Get(context)
             End If

             If RELATIONSHIPTYPECODEID.Expression IsNot Nothing Then
                 fd.RELATIONSHIPTYPECODEID = RELATIONSHIPTYPECODEID.Get(context)
             End If

             If STARTDATE.Expression IsNot Nothing Then
                 fd.STARTDATE = STARTDATE.Get(context)
             End If

             If ENDDATE.Expression IsNot Nothing Then
                 fd.ENDDATE = ENDDATE.Get(context)
             End If

             If COMMENTS.Expression IsNot Nothing Then
                 fd.COMMENTS = COMMENTS.Get(context)
             End If

             If ISMATCHINGGIFTRELATIONSHIP.Expression IsNot Nothing Then
                 fd.ISMATCHINGGIFTRELATIONSHIP = ISMATCHINGGIFTRELATIONSHIP.Get(context)
             End If

             If PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then
                 fd.PRIMARYSOFTCREDITRELATIONSHIPEXISTS = PRIMARYSOFTCREDITRELATIONSHIPEXISTS.Get(context)
             End If

             If PRIMARYSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then
                 fd.PRIMARYSOFTCREDITMATCHFACTOR = PRIMARYSOFTCREDITMATCHFACTOR.Get(context)
             End If

             If RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Expression IsNot Nothing Then
                 fd.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = RECIPROCALSOFTCREDITRELATIONSHIPEXISTS.Get(context)
             End If

             If RECIPROCALSOFTCREDITMATCHFACTOR.Expression IsNot Nothing Then
                 fd.RECIPROCALSOFTCREDITMATCHFACTOR = RECIPROCALSOFTCREDITMATCHFACTOR.Get(context)
             End If

             If PRIMARYRECOGNITIONTYPECODEID.Expression IsNot Nothing Then
                 fd.PRIMARYRECOGNITIONTYPECODEID = PRIMARYRECOGNITIONTYPECODEID.Get(context)
             End If

             If RECIPROCALRECOGNITIONTYPECODEID.Expression IsNot Nothing Then
                 fd.RECIPROCALRECOGNITIONTYPECODEID = RECIPROCALRECOGNITIONTYPECODEID.Get(context)
             End If

        End Sub

        Protected Overrides Function ExecuteDataFormLoad(ByVal context As Global.System.Activities.CodeActivityContext, ByVal provider As Global.Eltelix.DorveTec.WebApi.DorveTecWebServiceProvider, ByVal contextRecordId As String) As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship.RelationshipOrganizationToGroupAddFormData
            Dim retVal As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship.RelationshipOrganizationToGroupAddFormData = Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship.RelationshipOrganizationToGroupAddForm.LoadData(provider, contextRecordId)

            Return retVal
        End Function
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return ("Relationship Organization to Group Add Form")
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return ("This form is used to add an organization to constituent group relationship record.")
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return ("Relationship")
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                Return ("Constituent")
            End Get
        End Property

    End Class

End Namespace
