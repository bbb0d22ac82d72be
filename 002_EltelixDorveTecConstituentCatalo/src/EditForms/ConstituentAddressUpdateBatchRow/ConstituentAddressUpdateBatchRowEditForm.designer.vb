Option Strict On
Imports System.Activities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentAddressUpdateBatchRow

Namespace EditForms.ConstituentAddressUpdateBatchRow
	<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
     Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentAddressUpdateBatchRowEditForm"), _
     System.ComponentModel.Designer(GetType(Workflow.CatalogActivities.EditFormDesigner))> _
	Public NotInheritable Class ConstituentAddressUpdateBatchRowEditForm
        Inherits Workflow.CatalogActivities.EditForm(Of ConstituentAddressUpdateBatchRowEditFormData)

		Public Property ADDRESSID As InArgument(Of Global.System.Nullable(Of System.Guid))
		Public Property ADDRESSTYPECODEID As InArgument(Of Global.System.Nullable(Of System.Guid))
		Public Property COUNTRYID As InArgument(Of Global.System.Nullable(Of System.Guid))
		Public Property ADDRESSBLOCK As InArgument(Of String)
		Public Property CITY As InArgument(Of String)
		Public Property STATEID As InArgument(Of Global.System.Nullable(Of System.Guid))
		Public Property POSTCODE As InArgument(Of String)
		Public Property ISPRIMARY As InArgument(Of Global.System.Nullable(Of Boolean))
		Public Property DONOTMAIL As InArgument(Of Global.System.Nullable(Of Boolean))
		Public Property UPDATEMATCHINGSPOUSEADDRESSES As InArgument(Of Global.System.Nullable(Of Boolean))
		Public Property SEQUENCE As InArgument(Of Global.System.Nullable(Of Integer))

        Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As ConstituentAddressUpdateBatchRowEditFormData)
            If Me.ADDRESSID.Expression IsNot Nothing Then fd.ADDRESSID = Me.ADDRESSID.Get(context)
            If Me.ADDRESSTYPECODEID.Expression IsNot Nothing Then fd.ADDRESSTYPECODEID = Me.ADDRESSTYPECODEID.Get(context)
            If Me.COUNTRYID.Expression IsNot Nothing Then fd.COUNTRYID = Me.COUNTRYID.Get(context)
            If Me.ADDRESSBLOCK.Expression IsNot Nothing Then fd.ADDRESSBLOCK = Me.ADDRESSBLOCK.Get(context)
            If Me.CITY.Expression IsNot Nothing Then fd.CITY = Me.CITY.Get(context)
            If Me.STATEID.Expression IsNot Nothing Then fd.STATEID = Me.STATEID.Get(context)
            If Me.POSTCODE.Expression IsNot Nothing Then fd.POSTCODE = Me.POSTCODE.Get(context)
            If Me.ISPRIMARY.Expression IsNot Nothing Then fd.ISPRIMARY = Me.ISPRIMARY.Get(context)
            If Me.DONOTMAIL.Expression IsNot Nothing Then fd.DONOTMAIL = Me.DONOTMAIL.Get(context)
            If Me.UPDATEMATCHINGSPOUSEADDRESSES.Expression IsNot Nothing Then fd.UPDATEMATCHINGSPOUSEADDRESSES = Me.UPDATEMATCHINGSPOUSEADDRESSES.Get(context)
            If Me.SEQUENCE.Expression IsNot Nothing Then fd.SEQUENCE = Me.SEQUENCE.Get(context)
        End Sub

        Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As ConstituentAddressUpdateBatchRowEditFormData
            Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentAddressUpdateBatchRow.ConstituentAddressUpdateBatchRowEditForm.LoadData(provider, recordId)
        End Function

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Constituent Address Update Batch Row Edit Form"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Edit dataform template for constituent address update batch records."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Constituent Address Update Batch Row"
            End Get
        End Property


    End Class

	<System.ComponentModel.Designer(GetType(Workflow.CatalogActivities.EditFormSaveDesigner)),  _
     Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentAddressUpdateBatchRowEditForm2 (Save)"), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class ConstituentAddressUpdateBatchRowEditForm2Save
        Inherits Workflow.CatalogActivities.EditFormSave(Of ConstituentAddressUpdateBatchRowEditForm2Data)

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Constituent Address Update Batch Row Edit Form 2"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Edit dataform template for constituent address update batch records."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Constituent Address Update Batch Row"
            End Get
        End Property


    End Class

	<System.ComponentModel.Designer(GetType(Workflow.CatalogActivities.EditFormLoadDesigner)),  _
     Workflow.CatalogActivities.ActivityToolboxInfoAttribute(GetType(Workflow.CatalogActivities.ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.editdataformtemplatespecToolbox.png", "ConstituentAddressUpdateBatchRowEditForm2 (Load)"), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.4.02.0")>  _
    Public NotInheritable Class ConstituentAddressUpdateBatchRowEditForm2Load
        Inherits Workflow.CatalogActivities.EditFormLoad(Of ConstituentAddressUpdateBatchRowEditForm2Data)

        Protected Overrides Function ExecuteDataFormLoad(ByVal context As System.Activities.CodeActivityContext, ByVal provider As WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As ConstituentAddressUpdateBatchRowEditForm2Data
            Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.ConstituentAddressUpdateBatchRow.ConstituentAddressUpdateBatchRowEditForm2.LoadData(provider, recordId)
        End Function

        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                Return "Constituent Address Update Batch Row Edit Form 2"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Edit dataform template for constituent address update batch records."
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Constituent Address Update Batch Row"
            End Get
        End Property


    End Class

End Namespace
