Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI
Imports System.Activities
Imports System.Activities.Statements
Imports System.Linq
Imports System.ComponentModel
Imports System.ComponentModel.Design

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Workflow.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Workflow.DataBinding
Imports Eltelix.DorveTec.Server.Catalog
Imports Eltelix.DorveTec.Metadata

Namespace AddForms.EmailAddress
	''' <summary>
	''' ConstituentDataReviewEmailAddressAddDataFormSave class
	''' </summary>
	<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png","ConstituentDataReviewEmailAddressAddDataForm (Save)")>  _
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")>  _
	<Designer(GetType(AddFormSaveDesigner))> _
	Public NotInheritable Class ConstituentDataReviewEmailAddressAddDataFormSave
		Inherits AddFormSave(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.EmailAddress.ConstituentDataReviewEmailAddressAddDataFormData)
		''' <summary>
		''' Gets the spec name of the ConstituentDataReviewEmailAddressAddDataFormSave
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecName As String 
			Get
				' Kept identical to the Load activity's spec name, because both activities work on
				' the same form data type.
				Return "Constituent Data Review Email Address Add Data Form"
			End Get
		End Property

		''' <summary>
		''' Gets the spec description of the ConstituentDataReviewEmailAddressAddDataFormSave
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecDescription As String 
			Get
				' Same text as the Load activity's description.
				Return "Add back a deleted email address record, using data from an audit record."
			End Get
		End Property

		''' <summary>
		''' Gets the spec record type of the ConstituentDataReviewEmailAddressAddDataFormSave
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                ' This is the type of record the form creates. It differs from the context record
                ' type, which is the audit the data comes from.
                Return "Email Address"
            End Get
        End Property
		''' <summary>
        ''' Gets the spec context record type of the ConstituentDataReviewEmailAddressAddDataFormSave
		''' </summary>
		Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
			Get
				' Must match the Load activity's context record type, so that Save and Load expect
				' the same kind of context record.
				Return "Email Address Audit"
			End Get
		End Property
	End Class	

    ''' <summary>
    ''' ConstituentDataReviewEmailAddressAddDataFormLoad class
    ''' </summary>
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.adddataformtemplatespecToolbox.png", "ConstituentDataReviewEmailAddressAddDataForm (Load)")> _
    <GeneratedCode("BBMetalWeb", "2010.4.02.0")> _
    <Designer(GetType(AddFormLoadDesigner))> _
    Public NotInheritable Class ConstituentDataReviewEmailAddressAddDataFormLoad
        Inherits AddFormLoad(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.EmailAddress.ConstituentDataReviewEmailAddressAddDataFormData)

        ''' <summary>
        ''' Load data for the ConstituentDataReviewEmailAddressAddDataFormLoad form.
        ''' </summary>
        ''' <param name="context"></param>
        ''' <param name="provider"></param>
        ''' <param name="contextRecordId"></param>
        ''' <returns></returns>
        Protected Overrides Function ExecuteDataFormLoad(
                                                        context As System.Activities.CodeActivityContext,
                                                        provider As DorveTecWebServiceProvider,
                                                        contextRecordId As String
                                                        ) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.EmailAddress.ConstituentDataReviewEmailAddressAddDataFormData

            ' The context record id is passed through because this form starts from an email
            ' address audit record, unlike the educational institution form, whose load takes only
            ' the provider.
            Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.EmailAddress.ConstituentDataReviewEmailAddressAddDataForm.LoadData(provider, contextRecordId)
        End Function

        ''' <summary>
        ''' The name of the ConstituentDataReviewEmailAddressAddDataFormLoad spec file.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                ' Kept identical to the Save activity's spec name; if one changes, the other must
                ' change too.
                Return "Constituent Data Review Email Address Add Data Form"
            End Get
        End Property

        ''' <summary>
        ''' The description of the ConstituentDataReviewEmailAddressAddDataFormLoad spec file.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Add back a deleted email address record, using data from an audit record."
            End Get
        End Property

        ''' <summary>
        ''' The record type of the ConstituentDataReviewEmailAddressAddDataFormLoad spec file.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Email Address"
            End Get
        End Property

        ''' <summary>
        ''' The context record type of the ConstituentDataReviewEmailAddressAddDataFormLoad spec file.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
            Get
                ' The context record is the audit entry, not an email address; the load passes its
                ' id as contextRecordId.
                Return "Email Address Audit"
            End Get
        End Property
    End Class
End Namespace
