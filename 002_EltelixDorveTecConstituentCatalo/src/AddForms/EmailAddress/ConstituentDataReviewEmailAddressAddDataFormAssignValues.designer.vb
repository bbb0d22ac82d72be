Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI
Imports System.Activities
Imports System.Activities.Statements
Imports System.ComponentModel.Design

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Workflow.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Workflow.DataBinding
Imports Eltelix.DorveTec.Server.Catalog
Imports Eltelix.DorveTec.Metadata

Namespace AddForms.EmailAddress
	''' <summary>
    ''' ConstituentDataReviewEmailAddressAddDataFormAssignValues class
	''' </summary>
    <ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png","ConstituentDataReviewEmailAddressAddDataForm (Assign Values)")> _
	<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentDataReviewEmailAddressAddDataFormAssignValues
		Inherits FormDataAssignValues(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.EmailAddress.ConstituentDataReviewEmailAddressAddDataFormData)
		#Region "Exposed Fields as InArguments"
		''' <summary>
		''' Gets or sets the EMAILADDRESSTYPECODEID property.
		''' </summary>
		Public Property EMAILADDRESSTYPECODEID As InArgument(Of Guid?)
		''' <summary>
		''' Gets or sets the EMAILADDRESS property.
		''' </summary>
		Public Property EMAILADDRESS As InArgument(Of String)
		''' <summary>
		''' Gets or sets the PRIMARY property.
		''' </summary>
		Public Property PRIMARY As InArgument(Of Boolean?)
		''' <summary>
		''' Gets or sets the UPDATEMATCHINGSPOUSEEMAILADDRESS property.
		''' </summary>
		Public Property UPDATEMATCHINGSPOUSEEMAILADDRESS As InArgument(Of Boolean?)
		''' <summary>
		''' Gets or sets the UPDATEMATCHINGHOUSEHOLDEMAILADDRESS property.
		''' </summary>
		Public Property UPDATEMATCHINGHOUSEHOLDEMAILADDRESS As InArgument(Of Boolean?)
		''' <summary>
		''' Gets or sets the DONOTEMAIL property.
		''' </summary>
		Public Property DONOTEMAIL As InArgument(Of Boolean?)
		''' <summary>
		''' Gets or sets the INFOSOURCECODEID property.
		''' </summary>
		Public Property INFOSOURCECODEID As InArgument(Of Guid?)
		''' <summary>
		''' Gets or sets the INFOSOURCECOMMENTS property.
		''' </summary>
		Public Property INFOSOURCECOMMENTS As InArgument(Of String)
		''' <summary>
		''' Gets or sets the CONSTITUENTDATAREVIEWROLLBACKREASONID property.
		''' </summary>
		Public Property CONSTITUENTDATAREVIEWROLLBACKREASONID As InArgument(Of Guid?)
		''' <summary>
		''' Gets or sets the ORIGINCODE property.
		''' </summary>
		Public Property ORIGINCODE As InArgument(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.EmailAddress.ConstituentDataReviewEmailAddressAddDataFormData.ORIGINCODEVALUES)
		''' <summary>
		''' Gets or sets the STARTDATE property.
		''' </summary>
		Public Property STARTDATE As InArgument(Of Date?)		
		#End Region  ' Exposed Fields As InArguments

		
		#Region "Written by the designers"
		''' <summary>
		''' Assigns values to a dataform instance for the ConstituentDataReviewEmailAddressAddDataFormAssignValues
		''' </summary>
		''' <param name="fd">An instance of <see cref="Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.EmailAddress.ConstituentDataReviewEmailAddressAddDataFormData"/></param>
		Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.EmailAddress.ConstituentDataReviewEmailAddressAddDataFormData)
			If Me.EMAILADDRESSTYPECODEID.Expression IsNot Nothing Then
				fd.EMAILADDRESSTYPECODEID = Me.EMAILADDRESSTYPECODEID.Get(context)
			End If
            If Me.EMAILADDRESS.Expression IsNot Nothing Then
                fd.EMAILADDRESS = Me.EMAILADDRESS.Get(context)
            End If
			If Me.PRIMARY.Expression IsNot Nothing Then
				fd.PRIMARY = Me.PRIMARY.Get(context)
			End If
			If Me.UPDATEMATCHINGSPOUSEEMAILADDRESS.Expression IsNot Nothing Then
				fd.UPDATEMATCHINGSPOUSEEMAILADDRESS = Me.UPDATEMATCHINGSPOUSEEMAILADDRESS.Get(context)
			End If
			If Me.UPDATEMATCHINGHOUSEHOLDEMAILADDRESS.Expression IsNot Nothing Then
				fd.UPDATEMATCHINGHOUSEHOLDEMAILADDRESS = Me.UPDATEMATCHINGHOUSEHOLDEMAILADDRESS.Get(context)
			End If
			If Me.DONOTEMAIL.Expression IsNot Nothing Then
				fd.DONOTEMAIL = Me.DONOTEMAIL.Get(context)
			End If
			If Me.INFOSOURCECODEID.Expression IsNot Nothing Then
				fd.INFOSOURCECODEID = Me.INFOSOURCECODEID.Get(context)
			End If
			If Me.INFOSOURCECOMMENTS.Expression IsNot Nothing Then
				fd.INFOSOURCECOMMENTS = Me.INFOSOURCECOMMENTS.Get(context)
			End If
			If Me.CONSTITUENTDATAREVIEWROLLBACKREASONID.Expression IsNot Nothing Then
				fd.CONSTITUENTDATAREVIEWROLLBACKREASONID = Me.CONSTITUENTDATAREVIEWROLLBACKREASONID.Get(context)
			End If
            If Me.ORIGINCODE.Expression IsNot Nothing Then
                fd.ORIGINCODE = Me.ORIGINCODE.Get(context)
            End If
			If Me.STARTDATE.Expression IsNot Nothing Then
				fd.STARTDATE = Me.STARTDATE.Get(context)
			End If

        End Sub
		#End Region  ' Written by the designers
	End Class
End Namespace
