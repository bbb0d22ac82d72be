' Wraps the address update batch row commit edit form as a workflow activity. Each form field is
' exposed as a bindable input argument. ExecuteDataFormLoad fetches the current form data for a
' record id through the web API client, and AssignValuesToFormData overlays the bound arguments
' onto a form data object. Both methods are overrides, and the EditForm base class supplies their
' context, provider and data object. The three catalog spec properties return fixed strings that
' name and describe the wrapped form and its record type.
Imports System.Activities
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace EditForms.Address
	
    ''' <summary>
    ''' The toolbox attribute gives the activity its display name and icon resource, and the
    ''' Designer attribute ties it to EditFormDesigner for editing in the workflow designer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
     ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ConstituentAddressUpdateBatchRowCommitEditForm2"),  _
     System.ComponentModel.Designer(GetType(Eltelix.DorveTec.Workflow.CatalogActivities.EditFormDesigner))>  _
    Public NotInheritable Class ConstituentAddressUpdateBatchRowCommitEditForm2
        Inherits EditForm(Of Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Address.ConstituentAddressUpdateBatchRowCommitEditForm2Data)
        
'<formviewfields>
        Public Property [ADDRESSTYPECODEID] As InArgument(Of System.Nullable(Of System.Guid))
        ''' <summary>
        ''' Value-type fields are declared Nullable, so a bound expression can evaluate to Nothing
        ''' and write Nothing into the form data field instead of a default Guid, Boolean, DateTime
        ''' or Integer.
        ''' </summary>
        Public Property [COUNTRYID] As InArgument(Of System.Nullable(Of System.Guid))
        Public Property [ADDRESSBLOCK] As InArgument(Of String)
        Public Property [CITY] As InArgument(Of String)
        Public Property [STATEID] As InArgument(Of System.Nullable(Of System.Guid))
        Public Property [POSTCODE] As InArgument(Of String)
        Public Property [ISPRIMARY] As InArgument(Of System.Nullable(Of Boolean))
        Public Property [DONOTMAIL] As InArgument(Of System.Nullable(Of Boolean))
        Public Property [UPDATEMATCHINGSPOUSEADDRESSES] As InArgument(Of System.Nullable(Of Boolean))
        Public Property [VALIDATEONLY] As InArgument(Of System.Nullable(Of Boolean))
        Public Property [CART] As InArgument(Of String)
        Public Property [DPC] As InArgument(Of String)
        Public Property [LOT] As InArgument(Of String)
        Public Property [COUNTYCODEID] As InArgument(Of System.Nullable(Of System.Guid))
        Public Property [OMITFROMVALIDATION] As InArgument(Of System.Nullable(Of Boolean))
        Public Property [CONGRESSIONALDISTRICTCODEID] As InArgument(Of System.Nullable(Of System.Guid))
        Public Property [STATEHOUSEDISTRICTCODEID] As InArgument(Of System.Nullable(Of System.Guid))
        Public Property [STATESENATEDISTRICTCODEID] As InArgument(Of System.Nullable(Of System.Guid))
        Public Property [LOCALPRECINCTCODEID] As InArgument(Of System.Nullable(Of System.Guid))
        Public Property [INFOSOURCECODEID] As InArgument(Of System.Nullable(Of System.Guid))
        Public Property [REGIONCODEID] As InArgument(Of System.Nullable(Of System.Guid))
        ''' <summary>
        ''' LASTVALIDATIONATTEMPTDATE is a full DateTime while STARTDATE and ENDDATE use MonthDay,
        ''' so a bound expression for those two must produce a MonthDay value.
        ''' </summary>
        Public Property [LASTVALIDATIONATTEMPTDATE] As InArgument(Of System.Nullable(Of System.DateTime))
        Public Property [VALIDATIONMESSAGE] As InArgument(Of String)
        Public Property [CERTIFICATIONDATA] As InArgument(Of System.Nullable(Of Integer))
        Public Property [STARTDATE] As InArgument(Of MonthDay)
        Public Property [ENDDATE] As InArgument(Of MonthDay)
        Public Property [DONOTMAILREASONCODEID] As InArgument(Of System.Nullable(Of System.Guid))
        Public Property [UPDATEMATCHINGHOUSEHOLDADDRESSES] As InArgument(Of System.Nullable(Of Boolean))
'</formviewfields>
	
		Protected Overrides Sub AssignValuesToFormData(ByVal context As CodeActivityContext, ByVal fd As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Address.ConstituentAddressUpdateBatchRowCommitEditForm2Data)
'<assigndataform>
            If (Me.ADDRESSTYPECODEID.Expression IsNot Nothing) Then fd.ADDRESSTYPECODEID = Me.ADDRESSTYPECODEID.Get(context)
            ' Every field follows the same guard as the line above. An argument left unbound in
            ' the designer has no Expression, so its form data field keeps whatever value fd
            ' already held, and only bound arguments are evaluated and copied. For example, if
            ' only CITY is bound to an expression yielding "Springfield", only fd.CITY changes,
            ' while a bound expression that yields Nothing sets its field to Nothing rather than
            ' leaving it as it was.
            If (Me.COUNTRYID.Expression IsNot Nothing) Then fd.COUNTRYID = Me.COUNTRYID.Get(context)
            If (Me.ADDRESSBLOCK.Expression IsNot Nothing) Then fd.ADDRESSBLOCK = Me.ADDRESSBLOCK.Get(context)
            If (Me.CITY.Expression IsNot Nothing) Then fd.CITY = Me.CITY.Get(context)
            If (Me.STATEID.Expression IsNot Nothing) Then fd.STATEID = Me.STATEID.Get(context)
            If (Me.POSTCODE.Expression IsNot Nothing) Then fd.POSTCODE = Me.POSTCODE.Get(context)
            If (Me.ISPRIMARY.Expression IsNot Nothing) Then fd.ISPRIMARY = Me.ISPRIMARY.Get(context)
            If (Me.DONOTMAIL.Expression IsNot Nothing) Then fd.DONOTMAIL = Me.DONOTMAIL.Get(context)
            If (Me.UPDATEMATCHINGSPOUSEADDRESSES.Expression IsNot Nothing) Then fd.UPDATEMATCHINGSPOUSEADDRESSES = Me.UPDATEMATCHINGSPOUSEADDRESSES.Get(context)
            If (Me.VALIDATEONLY.Expression IsNot Nothing) Then fd.VALIDATEONLY = Me.VALIDATEONLY.Get(context)
            If (Me.CART.Expression IsNot Nothing) Then fd.CART = Me.CART.Get(context)
            If (Me.DPC.Expression IsNot Nothing) Then fd.DPC = Me.DPC.Get(context)
            If (Me.LOT.Expression IsNot Nothing) Then fd.LOT = Me.LOT.Get(context)
            If (Me.COUNTYCODEID.Expression IsNot Nothing) Then fd.COUNTYCODEID = Me.COUNTYCODEID.Get(context)
            If (Me.OMITFROMVALIDATION.Expression IsNot Nothing) Then fd.OMITFROMVALIDATION = Me.OMITFROMVALIDATION.Get(context)
            If (Me.CONGRESSIONALDISTRICTCODEID.Expression IsNot Nothing) Then fd.CONGRESSIONALDISTRICTCODEID = Me.CONGRESSIONALDISTRICTCODEID.Get(context)
            If (Me.STATEHOUSEDISTRICTCODEID.Expression IsNot Nothing) Then fd.STATEHOUSEDISTRICTCODEID = Me.STATEHOUSEDISTRICTCODEID.Get(context)
            If (Me.STATESENATEDISTRICTCODEID.Expression IsNot Nothing) Then fd.STATESENATEDISTRICTCODEID = Me.STATESENATEDISTRICTCODEID.Get(context)
            If (Me.LOCALPRECINCTCODEID.Expression IsNot Nothing) Then fd.LOCALPRECINCTCODEID = Me.LOCALPRECINCTCODEID.Get(context)
            If (Me.INFOSOURCECODEID.Expression IsNot Nothing) Then fd.INFOSOURCECODEID = Me.INFOSOURCECODEID.Get(context)
            If (Me.REGIONCODEID.Expression IsNot Nothing) Then fd.REGIONCODEID = Me.REGIONCODEID.Get(context)
            If (Me.LASTVALIDATIONATTEMPTDATE.Expression IsNot Nothing) Then fd.LASTVALIDATIONATTEMPTDATE = Me.LASTVALIDATIONATTEMPTDATE.Get(context)
            If (Me.VALIDATIONMESSAGE.Expression IsNot Nothing) Then fd.VALIDATIONMESSAGE = Me.VALIDATIONMESSAGE.Get(context)
            If (Me.CERTIFICATIONDATA.Expression IsNot Nothing) Then fd.CERTIFICATIONDATA = Me.CERTIFICATIONDATA.Get(context)
            If (Me.STARTDATE.Expression IsNot Nothing) Then fd.STARTDATE = Me.STARTDATE.Get(context)
            If (Me.ENDDATE.Expression IsNot Nothing) Then fd.ENDDATE = Me.ENDDATE.Get(context)
            If (Me.DONOTMAILREASONCODEID.Expression IsNot Nothing) Then fd.DONOTMAILREASONCODEID = Me.DONOTMAILREASONCODEID.Get(context)
            ' A new field must be added both as a property above and as a guarded line here, or a
            ' bound value never reaches the form data.
            If (Me.UPDATEMATCHINGHOUSEHOLDADDRESSES.Expression IsNot Nothing) Then fd.UPDATEMATCHINGHOUSEHOLDADDRESSES = Me.UPDATEMATCHINGHOUSEHOLDADDRESSES.Get(context)
'</assigndataform>
        End Sub
		
		''' <summary>
		''' Returns the form data for recordId from the web API client's LoadData, using the
		''' provider passed in. No bound argument is applied here; that happens only in
		''' AssignValuesToFormData.
		''' </summary>
		Protected Overrides Function ExecuteDataFormLoad(ByVal context As CodeActivityContext, ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Address.ConstituentAddressUpdateBatchRowCommitEditForm2Data
'<loadinvocation>
            Return Eltelix.DorveTec.Constituent.Catalog.WebApiClient.EditForms.Address.ConstituentAddressUpdateBatchRowCommitEditForm2.LoadData(provider, recordId)
'</loadinvocation>
        End Function
         
'<catalogspec>
        Public Overrides ReadOnly Property CatalogSpecName As String
            Get
                ' The catalog spec name, description and record type are constant strings, so
                ' every instance reports the same values.
                Return "Constituent Address Update Batch Row Commit Edit Form 2"
            End Get
        End Property

        Public Overrides ReadOnly Property CatalogSpecDescription As String
            Get
                Return "Updates an address record in the system from a given batch."
            End Get
        End Property

        ''' <summary>
        ''' The record type "Address" is the same one the other address edit form activities in this
        ''' namespace report.
        ''' </summary>
        Public Overrides ReadOnly Property CatalogSpecRecordType As String
            Get
                Return "Address"
            End Get
        End Property
'</catalogspec>
      
    End Class
	
End Namespace
