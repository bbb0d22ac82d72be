' Wraps a catalog add form for relationship records as a workflow activity, so a workflow can fill
' in and submit the form without a user. Each form field is exposed as an optional InArgument that
' the workflow may bind to an expression. The two overrides are hooks that the AddForm base class
' calls. ExecuteDataFormLoad obtains a form data object from the web API client for a given
' context record id. AssignValuesToFormData copies onto such an object only the arguments that
' were actually bound. Unbound fields keep whatever value the data object already held.
Imports Eltelix.DorveTec.WebApi.Common.Serialization
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship
Imports System.Activities

Namespace AddForms.Relationship

  ''' <summary>
  ''' Design-time behavior comes from these attributes: AddFormDesigner supplies the editing
  ''' surface, and ActivityToolboxInfo names the embedded toolbox image resource and the label shown
  ''' in the toolbox.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
  <System.ComponentModel.Designer(GetType(AddFormDesigner))>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "OrganizationRecordToStudentRelationshipAddDataForm")>
  Public NotInheritable Class OrganizationRecordToStudentRelationshipAddDataForm
  Inherits AddForm(Of OrganizationRecordToStudentRelationshipAddDataFormData)
    
    ''' <summary>
    ''' Catalog metadata is fixed text returned on every call; nothing in this class reads it back,
    ''' so changing it only alters what the base class and its callers report.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Organization Record To Student Relationship Add Data Form"
    End Get
    End Property
    
    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        Return "This form is used to add an organization record to student relationship."
    End Get
    End Property
    
    ''' <summary>
    ''' Declares the kind of record this form adds, as distinct from the record it is opened
    ''' against, which the next property names.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
        Return "Relationship"
    End Get
    End Property
    
    ''' <summary>
    ''' Names the record type that the form is opened against; the contextRecordId string later
    ''' passed to ExecuteDataFormLoad is an id for that context.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
      Get
        Return "Constituent"
    End Get
    End Property
    
    ''' <summary>
    ''' Every field property is an InArgument, and most wrap Nullable types, so a bound expression
    ''' can deliberately yield Nothing. Leaving the argument unbound is a different case:
    ''' AssignValuesToFormData then skips the field entirely.
    ''' </summary>
    Public Property RECIPROCALCONSTITUENTID As InArgument(Of System.Nullable(Of Guid))
    
    Public Property RECIPROCALTYPECODEID As InArgument(Of System.Nullable(Of Guid))
    
    Public Property RELATIONSHIPTYPECODEID As InArgument(Of System.Nullable(Of Guid))
    
    Public Property ISCONTACT As InArgument(Of System.Nullable(Of Boolean))
    
    Public Property ISPRIMARYCONTACT As InArgument(Of System.Nullable(Of Boolean))
    
    Public Property CONTACTTYPECODEID As InArgument(Of System.Nullable(Of Guid))
    
    Public Property RELATIONSHIPSTARTDATE As InArgument(Of System.Nullable(Of Date))
    
    Public Property RELATIONSHIPENDDATE As InArgument(Of System.Nullable(Of Date))
    
    Public Property POSITION As InArgument(Of String)
    
    Public Property ISPRIMARYBUSINESS As InArgument(Of System.Nullable(Of Boolean))
    
    ''' <summary>
    ''' Only whether each argument is bound decides copying; the address arguments that follow are
    ''' copied whether or not this flag is bound or true, because AssignValuesToFormData never reads
    ''' it.
    ''' </summary>
    Public Property ADDADDRESS As InArgument(Of System.Nullable(Of Boolean))
    
    Public Property ADDRESSTYPECODEID As InArgument(Of System.Nullable(Of Guid))
    
    Public Property ADDRESSBLOCK As InArgument(Of String)
    
    Public Property CITY As InArgument(Of String)
    
    Public Property STATEID As InArgument(Of System.Nullable(Of Guid))
    
    Public Property POSTCODE As InArgument(Of String)
    
    Public Property COUNTRYID As InArgument(Of System.Nullable(Of Guid))
    
    Public Property DONOTMAIL As InArgument(Of System.Nullable(Of Boolean))
    
    Public Property CART As InArgument(Of String)
    
    Public Property LOT As InArgument(Of String)
    
    Public Property DPC As InArgument(Of String)
    
    ''' <summary>
    ''' Typed as MonthDay rather than Nullable, unlike the Date arguments above, so the value is
    ''' handed to the data object exactly as the expression returns it.
    ''' </summary>
    Public Property STARTDATE As InArgument(Of MonthDay)
    
    Public Property ENDDATE As InArgument(Of MonthDay)
    
    ''' <summary>
    ''' Square brackets escape the identifier here. The matching data property is written without
    ''' them as fd.PRIMARY in AssignValuesToFormData.
    ''' </summary>
    Public Property [PRIMARY] As InArgument(Of System.Nullable(Of Boolean))
    
    Public Property UPDATEMATCHINGSPOUSEADDRESSES As InArgument(Of System.Nullable(Of Boolean))
    
    Public Property OMITFROMVALIDATION As InArgument(Of System.Nullable(Of Boolean))
    
    Public Property COUNTYCODEID As InArgument(Of System.Nullable(Of Guid))
    
    Public Property CONGRESSIONALDISTRICTCODEID As InArgument(Of System.Nullable(Of Guid))
    
    Public Property STATEHOUSEDISTRICTCODEID As InArgument(Of System.Nullable(Of Guid))
    
    Public Property STATESENATEDISTRICTCODEID As InArgument(Of System.Nullable(Of Guid))
    
    Public Property LOCALPRECINCTCODEID As InArgument(Of System.Nullable(Of Guid))
    
    Public Property INFOSOURCECODEID As InArgument(Of System.Nullable(Of Guid))
    
    Public Property REGIONCODEID As InArgument(Of System.Nullable(Of Guid))
    
    Public Property LASTVALIDATIONATTEMPTDATE As InArgument(Of System.Nullable(Of Date))
    
    Public Property VALIDATIONMESSAGE As InArgument(Of String)
    
    Public Property CERTIFICATIONDATA As InArgument(Of System.Nullable(Of Integer))
    
    Public Property DONOTMAILREASONCODEID As InArgument(Of System.Nullable(Of Guid))
    
    Public Property JOBCATEGORYCODEID As InArgument(Of System.Nullable(Of Guid))
    
    Public Property REPLACERELATIONSHIP As InArgument(Of System.Nullable(Of Boolean))
    
    Public Property REPLACEMENTRELATIONSHIPID As InArgument(Of System.Nullable(Of Guid))
    
    Public Property INFOSOURCECOMMENTS As InArgument(Of String)
    
    Public Property COMMENTS As InArgument(Of String)
    
    ''' <summary>
    ''' As with ADDADDRESS, this flag does not gate the phone arguments below. Each of them is
    ''' copied on its own binding alone.
    ''' </summary>
    Public Property ADDPHONE As InArgument(Of System.Nullable(Of Boolean))
    
    Public Property PHONETYPECODEID As InArgument(Of System.Nullable(Of Guid))
    
    ''' <summary>
    ''' Bracketed for the same reason as [PRIMARY]; the data object exposes it as fd.NUMBER.
    ''' </summary>
    Public Property [NUMBER] As InArgument(Of String)
    
    Public Property PHONECOUNTRYID As InArgument(Of System.Nullable(Of Guid))
    
    ''' <summary>
    ''' The phone time window uses HourMinute values rather than Date, and like MonthDay they are
    ''' passed through without conversion.
    ''' </summary>
    Public Property PHONESTARTTIME As InArgument(Of HourMinute)
    
    Public Property PHONEENDTIME As InArgument(Of HourMinute)
    
    Public Property PHONESTARTDATE As InArgument(Of System.Nullable(Of Date))
    
    Public Property PHONEPRIMARY As InArgument(Of System.Nullable(Of Boolean))
    
    Public Property DONOTCALL As InArgument(Of System.Nullable(Of Boolean))
    
    Public Property DONOTCALLREASONCODEID As InArgument(Of System.Nullable(Of Guid))
    
    Public Property PHONEISCONFIDENTIAL As InArgument(Of System.Nullable(Of Boolean))
    
    Public Property PHONEINFOSOURCECODEID As InArgument(Of System.Nullable(Of Guid))
    
    Public Property PHONEINFOSOURCECOMMENTS As InArgument(Of String)
    
    ''' <summary>
    ''' The e-mail arguments that follow are copied independently of this flag, as with the address
    ''' and phone groups.
    ''' </summary>
    Public Property ADDEMAILADDRESS As InArgument(Of System.Nullable(Of Boolean))
    
    Public Property EMAILADDRESSTYPECODEID As InArgument(Of System.Nullable(Of Guid))
    
    Public Property EMAILADDRESS As InArgument(Of String)
    
    Public Property EMAILADDRESSPRIMARY As InArgument(Of System.Nullable(Of Boolean))
    
    Public Property DONOTEMAIL As InArgument(Of System.Nullable(Of Boolean))
    
    Public Property EMAILADDRESSINFOSOURCECODEID As InArgument(Of System.Nullable(Of Guid))
    
    Public Property EMAILADDRESSINFOSOURCECOMMENTS As InArgument(Of String)
    
    ''' <summary>
    ''' Builds up the submitted form by overwriting fields of fd one at a time. A field changes only
    ''' when its argument has an Expression, so unbound arguments leave fd untouched. For example,
    ''' if only RELATIONSHIPTYPECODEID is bound and evaluates to some Guid g,
    ''' fd.RELATIONSHIPTYPECODEID becomes g and every other field keeps its prior value. If that
    ''' argument were bound to an expression returning Nothing, the field would be set to Nothing.
    ''' The blocks do not depend on each other, so their order has no effect.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext,
                                                   fd As OrganizationRecordToStudentRelationshipAddDataFormData)

      ' Get evaluates the bound expression against the supplied CodeActivityContext, so this
      ' method must run inside the activity's execution with that context.
      If RECIPROCALCONSTITUENTID.Expression IsNot Nothing _
      Then
        fd.RECIPROCALCONSTITUENTID = RECIPROCALCONSTITUENTID.Get(context) 
      End If
      If RECIPROCALTYPECODEID.Expression IsNot Nothing _
      Then
        fd.RECIPROCALTYPECODEID = RECIPROCALTYPECODEID.Get(context) 
      End If
      If RELATIONSHIPTYPECODEID.Expression IsNot Nothing _
      Then
        fd.RELATIONSHIPTYPECODEID = RELATIONSHIPTYPECODEID.Get(context) 
      End If
      If ISCONTACT.Expression IsNot Nothing _
      Then
        fd.ISCONTACT = ISCONTACT.Get(context) 
      End If
      If ISPRIMARYCONTACT.Expression IsNot Nothing _
      Then
        fd.ISPRIMARYCONTACT = ISPRIMARYCONTACT.Get(context) 
      End If
      If CONTACTTYPECODEID.Expression IsNot Nothing _
      Then
        fd.CONTACTTYPECODEID = CONTACTTYPECODEID.Get(context) 
      End If
      ' Relationship dates are copied as given; nothing here checks that the start date precedes
      ' the end date or that either is set.
      If RELATIONSHIPSTARTDATE.Expression IsNot Nothing _
      Then
        fd.RELATIONSHIPSTARTDATE = RELATIONSHIPSTARTDATE.Get(context) 
      End If
      If RELATIONSHIPENDDATE.Expression IsNot Nothing _
      Then
        fd.RELATIONSHIPENDDATE = RELATIONSHIPENDDATE.Get(context) 
      End If
      If POSITION.Expression IsNot Nothing _
      Then
        fd.POSITION = POSITION.Get(context) 
      End If
      If ISPRIMARYBUSINESS.Expression IsNot Nothing _
      Then
        fd.ISPRIMARYBUSINESS = ISPRIMARYBUSINESS.Get(context) 
      End If
      If ADDADDRESS.Expression IsNot Nothing _
      Then
        fd.ADDADDRESS = ADDADDRESS.Get(context) 
      End If
      If ADDRESSTYPECODEID.Expression IsNot Nothing _
      Then
        fd.ADDRESSTYPECODEID = ADDRESSTYPECODEID.Get(context) 
      End If
      If ADDRESSBLOCK.Expression IsNot Nothing _
      Then
        fd.ADDRESSBLOCK = ADDRESSBLOCK.Get(context) 
      End If
      If CITY.Expression IsNot Nothing _
      Then
        fd.CITY = CITY.Get(context) 
      End If
      If STATEID.Expression IsNot Nothing _
      Then
        fd.STATEID = STATEID.Get(context) 
      End If
      If POSTCODE.Expression IsNot Nothing _
      Then
        fd.POSTCODE = POSTCODE.Get(context) 
      End If
      If COUNTRYID.Expression IsNot Nothing _
      Then
        fd.COUNTRYID = COUNTRYID.Get(context) 
      End If
      If DONOTMAIL.Expression IsNot Nothing _
      Then
        fd.DONOTMAIL = DONOTMAIL.Get(context) 
      End If
      If CART.Expression IsNot Nothing _
      Then
        fd.CART = CART.Get(context) 
      End If
      If LOT.Expression IsNot Nothing _
      Then
        fd.LOT = LOT.Get(context) 
      End If
      If DPC.Expression IsNot Nothing _
      Then
        fd.DPC = DPC.Get(context) 
      End If
      ' STARTDATE and ENDDATE are the MonthDay pair, not the relationship dates copied earlier;
      ' each is assigned independently.
      If STARTDATE.Expression IsNot Nothing _
      Then
        fd.STARTDATE = STARTDATE.Get(context) 
      End If
      If ENDDATE.Expression IsNot Nothing _
      Then
        fd.ENDDATE = ENDDATE.Get(context) 
      End If
      If [PRIMARY].Expression IsNot Nothing _
      Then
        fd.PRIMARY = [PRIMARY].Get(context) 
      End If
      If UPDATEMATCHINGSPOUSEADDRESSES.Expression IsNot Nothing _
      Then
        fd.UPDATEMATCHINGSPOUSEADDRESSES = UPDATEMATCHINGSPOUSEADDRESSES.Get(context) 
      End If
      If OMITFROMVALIDATION.Expression IsNot Nothing _
      Then
        fd.OMITFROMVALIDATION = OMITFROMVALIDATION.Get(context) 
      End If
      If COUNTYCODEID.Expression IsNot Nothing _
      Then
        fd.COUNTYCODEID = COUNTYCODEID.Get(context) 
      End If
      If CONGRESSIONALDISTRICTCODEID.Expression IsNot Nothing _
      Then
        fd.CONGRESSIONALDISTRICTCODEID = CONGRESSIONALDISTRICTCODEID.Get(context) 
      End If
      If STATEHOUSEDISTRICTCODEID.Expression IsNot Nothing _
      Then
        fd.STATEHOUSEDISTRICTCODEID = STATEHOUSEDISTRICTCODEID.Get(context) 
      End If
      If STATESENATEDISTRICTCODEID.Expression IsNot Nothing _
      Then
        fd.STATESENATEDISTRICTCODEID = STATESENATEDISTRICTCODEID.Get(context) 
      End If
      If LOCALPRECINCTCODEID.Expression IsNot Nothing _
      Then
        fd.LOCALPRECINCTCODEID = LOCALPRECINCTCODEID.Get(context) 
      End If
      If INFOSOURCECODEID.Expression IsNot Nothing _
      Then
        fd.INFOSOURCECODEID = INFOSOURCECODEID.Get(context) 
      End If
      If REGIONCODEID.Expression IsNot Nothing _
      Then
        fd.REGIONCODEID = REGIONCODEID.Get(context) 
      End If
      ' The validation-related values are copied as plain data; this method performs no address
      ' validation of its own.
      If LASTVALIDATIONATTEMPTDATE.Expression IsNot Nothing _
      Then
        fd.LASTVALIDATIONATTEMPTDATE = LASTVALIDATIONATTEMPTDATE.Get(context) 
      End If
      If VALIDATIONMESSAGE.Expression IsNot Nothing _
      Then
        fd.VALIDATIONMESSAGE = VALIDATIONMESSAGE.Get(context) 
      End If
      If CERTIFICATIONDATA.Expression IsNot Nothing _
      Then
        fd.CERTIFICATIONDATA = CERTIFICATIONDATA.Get(context) 
      End If
      If DONOTMAILREASONCODEID.Expression IsNot Nothing _
      Then
        fd.DONOTMAILREASONCODEID = DONOTMAILREASONCODEID.Get(context) 
      End If
      If JOBCATEGORYCODEID.Expression IsNot Nothing _
      Then
        fd.JOBCATEGORYCODEID = JOBCATEGORYCODEID.Get(context) 
      End If
      ' The replacement flag and the replacement relationship id are copied separately. Nothing
      ' here requires the id to be bound when the flag is true.
      If REPLACERELATIONSHIP.Expression IsNot Nothing _
      Then
        fd.REPLACERELATIONSHIP = REPLACERELATIONSHIP.Get(context) 
      End If
      If REPLACEMENTRELATIONSHIPID.Expression IsNot Nothing _
      Then
        fd.REPLACEMENTRELATIONSHIPID = REPLACEMENTRELATIONSHIPID.Get(context) 
      End If
      If INFOSOURCECOMMENTS.Expression IsNot Nothing _
      Then
        fd.INFOSOURCECOMMENTS = INFOSOURCECOMMENTS.Get(context) 
      End If
      If COMMENTS.Expression IsNot Nothing _
      Then
        fd.COMMENTS = COMMENTS.Get(context) 
      End If
      If ADDPHONE.Expression IsNot Nothing _
      Then
        fd.ADDPHONE = ADDPHONE.Get(context) 
      End If
      If PHONETYPECODEID.Expression IsNot Nothing _
      Then
        fd.PHONETYPECODEID = PHONETYPECODEID.Get(context) 
      End If
      ' The phone number string is assigned as given, with no trimming or format check at this
      ' point.
      If [NUMBER].Expression IsNot Nothing _
      Then
        fd.NUMBER = [NUMBER].Get(context) 
      End If
      If PHONECOUNTRYID.Expression IsNot Nothing _
      Then
        fd.PHONECOUNTRYID = PHONECOUNTRYID.Get(context) 
      End If
      If PHONESTARTTIME.Expression IsNot Nothing _
      Then
        fd.PHONESTARTTIME = PHONESTARTTIME.Get(context) 
      End If
      If PHONEENDTIME.Expression IsNot Nothing _
      Then
        fd.PHONEENDTIME = PHONEENDTIME.Get(context) 
      End If
      If PHONESTARTDATE.Expression IsNot Nothing _
      Then
        fd.PHONESTARTDATE = PHONESTARTDATE.Get(context) 
      End If
      If PHONEPRIMARY.Expression IsNot Nothing _
      Then
        fd.PHONEPRIMARY = PHONEPRIMARY.Get(context) 
      End If
      If DONOTCALL.Expression IsNot Nothing _
      Then
        fd.DONOTCALL = DONOTCALL.Get(context) 
      End If
      If DONOTCALLREASONCODEID.Expression IsNot Nothing _
      Then
        fd.DONOTCALLREASONCODEID = DONOTCALLREASONCODEID.Get(context) 
      End If
      If PHONEISCONFIDENTIAL.Expression IsNot Nothing _
      Then
        fd.PHONEISCONFIDENTIAL = PHONEISCONFIDENTIAL.Get(context) 
      End If
      If PHONEINFOSOURCECODEID.Expression IsNot Nothing _
      Then
        fd.PHONEINFOSOURCECODEID = PHONEINFOSOURCECODEID.Get(context) 
      End If
      If PHONEINFOSOURCECOMMENTS.Expression IsNot Nothing _
      Then
        fd.PHONEINFOSOURCECOMMENTS = PHONEINFOSOURCECOMMENTS.Get(context) 
      End If
      If ADDEMAILADDRESS.Expression IsNot Nothing _
      Then
        fd.ADDEMAILADDRESS = ADDEMAILADDRESS.Get(context) 
      End If
      If EMAILADDRESSTYPECODEID.Expression IsNot Nothing _
      Then
        fd.EMAILADDRESSTYPECODEID = EMAILADDRESSTYPECODEID.Get(context) 
      End If
      ' The e-mail address is likewise copied verbatim; an expression returning an empty string or
      ' Nothing is stored as such.
      If EMAILADDRESS.Expression IsNot Nothing _
      Then
        fd.EMAILADDRESS = EMAILADDRESS.Get(context) 
      End If
      If EMAILADDRESSPRIMARY.Expression IsNot Nothing _
      Then
        fd.EMAILADDRESSPRIMARY = EMAILADDRESSPRIMARY.Get(context) 
      End If
      If DONOTEMAIL.Expression IsNot Nothing _
      Then
        fd.DONOTEMAIL = DONOTEMAIL.Get(context) 
      End If
      If EMAILADDRESSINFOSOURCECODEID.Expression IsNot Nothing _
      Then
        fd.EMAILADDRESSINFOSOURCECODEID = EMAILADDRESSINFOSOURCECODEID.Get(context) 
      End If
      ' This is the last field block. A new InArgument property added to the class has effect only
      ' once it gets a matching block in this method; otherwise its binding is silently ignored.
      If EMAILADDRESSINFOSOURCECOMMENTS.Expression IsNot Nothing _
      Then
        fd.EMAILADDRESSINFOSOURCECOMMENTS = EMAILADDRESSINFOSOURCECOMMENTS.Get(context) 
      End If
    End Sub
    
    ''' <summary>
    ''' Supplies the initial data object for the form by delegating to the web API client. The
    ''' CodeActivityContext is accepted for the override signature but is not passed on.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As OrganizationRecordToStudentRelationshipAddDataFormData
      ' The Global-qualified path is needed because the client class has the same simple name as
      ' this activity class; unqualified, the name would resolve to this activity, which has no
      ' LoadData. The provider and the context record id string are forwarded unchanged, and the
      ' loaded object is returned as is.
      Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship.OrganizationRecordToStudentRelationshipAddDataForm.LoadData(provider, contextRecordId)
    End Function
    
  End Class
  
End Namespace
