' Workflow activity for the organization merger add form. It fills an
' OrganizationMergerAddDataFormData object in two ways: ExecuteDataFormLoad gets starting data
' from the web API client's LoadData, and AssignValuesToFormData copies the workflow arguments
' onto that object. Only arguments that have a bound expression are copied, so unbound ones leave
' the loaded values as they are. The four CatalogSpec properties return fixed strings that name
' the form and give "Constituent" as both its record type and its context record type.
Option Strict On
Option Explicit On

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI
Imports System.Activities
Imports System.ComponentModel

Namespace AddForms.Constituent
    ''' <summary>
    ''' The add form activity.
    ''' </summary>
    <Designer(GetType(AddFormDesigner))> _
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "OrganizationMergerAddDataForm")> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class OrganizationMergerAddDataForm
        Inherits AddForm(Of OrganizationMergerAddDataFormData)

        ''' <summary>
        ''' Each argument is optional. The Nullable types let a bound expression supply an explicit
        ''' null as well as a value.
        ''' </summary>
        Public Property SECONDARYORGID As InArgument(Of System.Nullable(Of System.Guid))
        Public Property CREATENEWORG As InArgument(Of System.Nullable(Of Boolean))
        Public Property NEWORGNAME As InArgument(Of String)
        Public Property MOVECHILDREN As InArgument(Of System.Nullable(Of Boolean))
        Public Property MERGERDATE As InArgument(Of System.Nullable(Of DateTime))
        Public Property INACTIVEREASON As InArgument(Of System.Nullable(Of System.Guid))
        Public Property INACTIVEDETAIL As InArgument(Of String)

        ''' <summary>
        ''' Checks all seven arguments in the same way, in declaration order. If an argument has an
        ''' Expression bound, it is evaluated in the context and overwrites the matching field on
        ''' fd. For example, if only MERGERDATE and INACTIVEDETAIL are bound, just those two fields
        ''' change. A bound expression that evaluates to Nothing still writes Nothing, which clears
        ''' the field.
        ''' </summary>
        Protected Overrides Sub AssignValuesToFormData(ByVal context As System.Activities.CodeActivityContext, ByVal fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent.OrganizationMergerAddDataFormData)
			' One local is reused for every bound-expression check; the value read is never kept.
			Dim exp As Activity
			exp = Me.SECONDARYORGID.Expression
			If exp IsNot Nothing Then
				fd.SECONDARYORGID = Me.SECONDARYORGID.Get(context)
			End If
			exp = Me.CREATENEWORG.Expression
			If exp IsNot Nothing Then
				fd.CREATENEWORG = Me.CREATENEWORG.Get(context)
			End If
			exp = Me.NEWORGNAME.Expression
			If exp IsNot Nothing Then
				fd.NEWORGNAME = Me.NEWORGNAME.Get(context)
			End If
			exp = Me.MOVECHILDREN.Expression
			If exp IsNot Nothing Then
				fd.MOVECHILDREN = Me.MOVECHILDREN.Get(context)
			End If
			exp = Me.MERGERDATE.Expression
			If exp IsNot Nothing Then
				fd.MERGERDATE = Me.MERGERDATE.Get(context)
			End If
			exp = Me.INACTIVEREASON.Expression
			If exp IsNot Nothing Then
				fd.INACTIVEREASON = Me.INACTIVEREASON.Get(context)
			End If
			exp = Me.INACTIVEDETAIL.Expression
			If exp IsNot Nothing Then
				fd.INACTIVEDETAIL = Me.INACTIVEDETAIL.Get(context)
			End If

        End Sub

        ''' <summary>
        ''' Passes contextRecordId straight to LoadData, so the loaded merger data depends on the
        ''' constituent given as the context record.
        ''' </summary>
        Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As OrganizationMergerAddDataFormData
            Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent.OrganizationMergerAddDataForm.LoadData(provider, contextRecordId)
        End Function

        ''' <summary>
        ''' Constant identity string; it does not depend on any argument or on the loaded data.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName() As String
            Get
                Return "Organization Merger Add Data Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription() As String
            Get
                Return "Used for processing organization mergers."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType() As String
            Get
                Return "Constituent"
            End Get
        End Property

        ''' <summary>
        ''' A context record type is declared here because the load uses contextRecordId, unlike the
        ''' organization record load, which declares none.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType() As String
            Get
                Return "Constituent"
            End Get
        End Property

    End Class
End Namespace
