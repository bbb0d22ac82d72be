' Exposes the individual-to-individual relationship edit form as workflow activities. One activity
' only writes workflow-supplied values into a form data object. The other also loads the record's
' current data through the web API client and reports the catalog name, description and record
' type of the form it drives. Both declare the same nine input arguments and copy them the same
' way. A field added to the form therefore has to be added to both classes to keep them in step.
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship

Namespace EditForms.Relationship
    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0"),
        ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "RelationshipIndividualToIndividualEditForm (Assign Values)")>
    Public NotInheritable Class RelationshipIndividualToIndividualEditFormAssignValues
        Inherits FormDataAssignValues(Of RelationshipIndividualToIndividualEditFormData)

        ''' <summary>
        ''' The type codes are nullable Guids, so a bound argument whose expression yields Nothing
        ''' clears the code on the form data instead of leaving it.
        ''' </summary>
        Public Property [RECIPROCALTYPECODEID] As InArgument(Of Nullable(Of Guid))
        Public Property [RELATIONSHIPTYPECODEID] As InArgument(Of Nullable(Of Guid))
        Public Property [ISSPOUSE] As InArgument(Of Nullable(Of Boolean))
        Public Property [STARTDATE] As InArgument(Of Nullable(Of Date))
        Public Property [ENDDATE] As InArgument(Of Nullable(Of Date))
        Public Property [PRIMARYSOFTCREDITRELATIONSHIPEXISTS] As InArgument(Of Nullable(Of Boolean))
        ''' <summary>
        ''' Unlike the other arguments, the match factors are plain Decimal. A bound one therefore
        ''' always writes a number and cannot blank the field; only leaving it unbound keeps the
        ''' existing value.
        ''' </summary>
        Public Property [PRIMARYSOFTCREDITMATCHFACTOR] As InArgument(Of Decimal)
        Public Property [RECIPROCALSOFTCREDITRELATIONSHIPEXISTS] As InArgument(Of Nullable(Of Boolean))
        Public Property [RECIPROCALSOFTCREDITMATCHFACTOR] As InArgument(Of Decimal)

        ''' <summary>
        ''' Copies only arguments whose Expression is set. An unbound argument leaves its field as
        ''' it was, while a bound one overwrites it even when it evaluates to Nothing. For example,
        ''' binding only ENDDATE changes the end date and keeps the other eight fields untouched.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As RelationshipIndividualToIndividualEditFormData)
            If [RECIPROCALTYPECODEID].Expression IsNot Nothing Then
                fd.RECIPROCALTYPECODEID = [RECIPROCALTYPECODEID].Get(context)
            End If
            If [RELATIONSHIPTYPECODEID].Expression IsNot Nothing Then
                fd.RELATIONSHIPTYPECODEID = [RELATIONSHIPTYPECODEID].Get(context)
            End If
            If [ISSPOUSE].Expression IsNot Nothing Then
                fd.ISSPOUSE = [ISSPOUSE].Get(context)
            End If
            If [STARTDATE].Expression IsNot Nothing Then
                fd.STARTDATE = [STARTDATE].Get(context)
            End If
            If [ENDDATE].Expression IsNot Nothing Then
                fd.ENDDATE = [ENDDATE].Get(context)
            End If
            If [PRIMARYSOFTCREDITRELATIONSHIPEXISTS].Expression IsNot Nothing Then
                fd.PRIMARYSOFTCREDITRELATIONSHIPEXISTS = [PRIMARYSOFTCREDITRELATIONSHIPEXISTS].Get(context)
            End If
            If [PRIMARYSOFTCREDITMATCHFACTOR].Expression IsNot Nothing Then
                fd.PRIMARYSOFTCREDITMATCHFACTOR = [PRIMARYSOFTCREDITMATCHFACTOR].Get(context)
            End If
            If [RECIPROCALSOFTCREDITRELATIONSHIPEXISTS].Expression IsNot Nothing Then
                fd.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = [RECIPROCALSOFTCREDITRELATIONSHIPEXISTS].Get(context)
            End If
            If [RECIPROCALSOFTCREDITMATCHFACTOR].Expression IsNot Nothing Then
                fd.RECIPROCALSOFTCREDITMATCHFACTOR = [RECIPROCALSOFTCREDITMATCHFACTOR].Get(context)
            End If
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0"),
        ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "RelationshipIndividualToIndividualEditForm"),
        ComponentModel.Designer(GetType(EditFormDesigner))>
    Public NotInheritable Class RelationshipIndividualToIndividualEditForm
        Inherits EditForm(Of RelationshipIndividualToIndividualEditFormData)

        ''' <summary>
        ''' Mirrors the assign activity's arguments one for one, including the non-nullable Decimal
        ''' match factors, so the same binding rules apply here.
        ''' </summary>
        Public Property [RECIPROCALTYPECODEID] As InArgument(Of Nullable(Of Guid))
        Public Property [RELATIONSHIPTYPECODEID] As InArgument(Of Nullable(Of Guid))
        Public Property [ISSPOUSE] As InArgument(Of Nullable(Of Boolean))
        Public Property [STARTDATE] As InArgument(Of Nullable(Of Date))
        Public Property [ENDDATE] As InArgument(Of Nullable(Of Date))
        Public Property [PRIMARYSOFTCREDITRELATIONSHIPEXISTS] As InArgument(Of Nullable(Of Boolean))
        Public Property [PRIMARYSOFTCREDITMATCHFACTOR] As InArgument(Of Decimal)
        Public Property [RECIPROCALSOFTCREDITRELATIONSHIPEXISTS] As InArgument(Of Nullable(Of Boolean))
        Public Property [RECIPROCALSOFTCREDITMATCHFACTOR] As InArgument(Of Decimal)

        ''' <summary>
        ''' Same rule as the assign activity: bound arguments overwrite their fields, and unbound
        ''' ones keep whatever value the form data already holds.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As RelationshipIndividualToIndividualEditFormData)
            If [RECIPROCALTYPECODEID].Expression IsNot Nothing Then
                fd.RECIPROCALTYPECODEID = [RECIPROCALTYPECODEID].Get(context)
            End If
            If [RELATIONSHIPTYPECODEID].Expression IsNot Nothing Then
                fd.RELATIONSHIPTYPECODEID = [RELATIONSHIPTYPECODEID].Get(context)
            End If
            If [ISSPOUSE].Expression IsNot Nothing Then
                fd.ISSPOUSE = [ISSPOUSE].Get(context)
            End If
            If [STARTDATE].Expression IsNot Nothing Then
                fd.STARTDATE = [STARTDATE].Get(context)
            End If
            If [ENDDATE].Expression IsNot Nothing Then
                fd.ENDDATE = [ENDDATE].Get(context)
            End If
            If [PRIMARYSOFTCREDITRELATIONSHIPEXISTS].Expression IsNot Nothing Then
                fd.PRIMARYSOFTCREDITRELATIONSHIPEXISTS = [PRIMARYSOFTCREDITRELATIONSHIPEXISTS].Get(context)
            End If
            If [PRIMARYSOFTCREDITMATCHFACTOR].Expression IsNot Nothing Then
                fd.PRIMARYSOFTCREDITMATCHFACTOR = [PRIMARYSOFTCREDITMATCHFACTOR].Get(context)
            End If
            If [RECIPROCALSOFTCREDITRELATIONSHIPEXISTS].Expression IsNot Nothing Then
                fd.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = [RECIPROCALSOFTCREDITRELATIONSHIPEXISTS].Get(context)
            End If
            If [RECIPROCALSOFTCREDITMATCHFACTOR].Expression IsNot Nothing Then
                fd.RECIPROCALSOFTCREDITMATCHFACTOR = [RECIPROCALSOFTCREDITMATCHFACTOR].Get(context)
            End If
        End Sub

        ''' <summary>
        ''' Delegates to the web API client's shared LoadData with the same provider and record id.
        ''' The workflow context is not read, and whatever LoadData returns or throws passes
        ''' straight back to the caller.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As System.Activities.CodeActivityContext, provider As DorveTecWebServiceProvider, recordId As String) As RelationshipIndividualToIndividualEditFormData
            Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Relationship.RelationshipIndividualToIndividualEditForm.LoadData(provider, recordId)
        End Function

        ''' <summary>
        ''' These three strings identify the form in the catalog. The Form 2 activities share this
        ''' description and record type, so the name alone tells the forms apart.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Relationship Individual to Individual Edit Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "This form is used for editing an individual to individual relationship record."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Relationship"
            End Get
        End Property
    End Class
End Namespace
