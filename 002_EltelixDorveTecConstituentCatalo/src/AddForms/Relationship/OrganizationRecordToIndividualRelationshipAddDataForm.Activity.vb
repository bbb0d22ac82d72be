' A workflow activity that adds an organization-record-to-individual relationship through a web
' API add form, with optional address, phone and email details. ExecuteDataFormLoad gets the form
' data object for a context record from the web API client. AssignValuesToFormData then copies
' each bound in-argument onto a form data object and skips unbound ones. When that object is the
' loaded one, any field whose argument has no expression keeps its loaded value. The catalog
' properties at the end return fixed text that names and describes the form and its record types.
Imports System.ComponentModel
Imports System.Activities
Imports System.Activities.Expressions
Imports System.Activities.Statements
Imports System.CodeDom
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship
Imports Eltelix.DorveTec.Workflow.CatalogActivities
Imports Eltelix.DorveTec.WebAPI

Namespace AddForms.Relationship
  
  ''' <summary>
  ''' The toolbox attribute names an embedded icon resource and the display name shown for this
  ''' activity, and the Designer attribute gives it the AddFormDesigner editing surface. The class
  ''' is NotInheritable, so any change in behaviour belongs in these overrides rather than in a
  ''' subclass.
  ''' </summary>
  <ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "OrganizationRecordToIndividualRelationshipAddDataForm")> _
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"), _
   Designer(GetType(AddFormDesigner))> _
 Public NotInheritable Class OrganizationRecordToIndividualRelationshipAddDataForm
    Inherits AddForm(Of WebApiClient.AddForms.Relationship.OrganizationRecordToIndividualRelationshipAddDataFormData)

    ''' <summary>
    ''' Every argument below is an InArgument that may be left without an expression. For nullable
    ''' value types, an unbound argument and an argument bound to Nothing are different: the first
    ''' leaves the form data field untouched, and the second writes Nothing into it.
    ''' </summary>
    Public Property RECIPROCALCONSTITUENTID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property RECIPROCALTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property RELATIONSHIPTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property ISCONTACT As InArgument(Of System.Nullable(Of Boolean))
    Public Property ISPRIMARYCONTACT As InArgument(Of System.Nullable(Of Boolean))
    Public Property CONTACTTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property RELATIONSHIPSTARTDATE As InArgument(Of System.Nullable(Of DateTime))
    Public Property RELATIONSHIPENDDATE As InArgument(Of System.Nullable(Of DateTime))
    ''' <summary>
    ''' String arguments follow the same rule: binding an expression that gives an empty string
    ''' writes that empty string, while leaving the argument unbound keeps whatever the form data
    ''' field already holds.
    ''' </summary>
    Public Property POSITION As InArgument(Of String)
    Public Property ISPRIMARYBUSINESS As InArgument(Of System.Nullable(Of Boolean))
    Public Property ADDADDRESS As InArgument(Of System.Nullable(Of Boolean))
    Public Property ADDRESSTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property ADDRESSBLOCK As InArgument(Of String)
    Public Property CITY As InArgument(Of String)
    Public Property STATEID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property POSTCODE As InArgument(Of String)
    Public Property COUNTRYID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property DONOTMAIL As InArgument(Of System.Nullable(Of Boolean))
    Public Property CART As InArgument(Of String)
    Public Property LOT As InArgument(Of String)
    Public Property DPC As InArgument(Of String)
    ''' <summary>
    ''' STARTDATE and ENDDATE use MonthDay rather than a nullable DateTime, so the values they carry
    ''' are in that type's form, not full calendar dates.
    ''' </summary>
    Public Property STARTDATE As InArgument(Of MonthDay)
    Public Property ENDDATE As InArgument(Of MonthDay)
    Public Property PRIMARY As InArgument(Of System.Nullable(Of Boolean))
    Public Property UPDATEMATCHINGSPOUSEADDRESSES As InArgument(Of System.Nullable(Of Boolean))
    Public Property OMITFROMVALIDATION As InArgument(Of System.Nullable(Of Boolean))
    Public Property COUNTYCODEID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property CONGRESSIONALDISTRICTCODEID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property STATEHOUSEDISTRICTCODEID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property STATESENATEDISTRICTCODEID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property LOCALPRECINCTCODEID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property INFOSOURCECODEID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property REGIONCODEID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property LASTVALIDATIONATTEMPTDATE As InArgument(Of System.Nullable(Of DateTime))
    Public Property VALIDATIONMESSAGE As InArgument(Of String)
    Public Property CERTIFICATIONDATA As InArgument(Of System.Nullable(Of Integer))
    Public Property DONOTMAILREASONCODEID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property JOBCATEGORYCODEID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property REPLACERELATIONSHIP As InArgument(Of System.Nullable(Of Boolean))
    Public Property REPLACEMENTRELATIONSHIPID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property INFOSOURCECOMMENTS As InArgument(Of String)
    Public Property COMMENTS As InArgument(Of String)
    Public Property ADDPHONE As InArgument(Of System.Nullable(Of Boolean))
    Public Property PHONETYPECODEID As InArgument(Of System.Nullable(Of System.Guid))
    ''' <summary>
    ''' The square brackets escape the identifier, and the form data member it feeds is also named
    ''' NUMBER.
    ''' </summary>
    Public Property [NUMBER] As InArgument(Of String)
    Public Property PHONECOUNTRYID As InArgument(Of System.Nullable(Of System.Guid))
    ''' <summary>
    ''' The phone time window uses the HourMinute type, unlike PHONESTARTDATE, which is a nullable
    ''' DateTime.
    ''' </summary>
    Public Property PHONESTARTTIME As InArgument(Of HourMinute)
    Public Property PHONEENDTIME As InArgument(Of HourMinute)
    Public Property PHONESTARTDATE As InArgument(Of System.Nullable(Of DateTime))
    Public Property PHONEPRIMARY As InArgument(Of System.Nullable(Of Boolean))
    Public Property DONOTCALL As InArgument(Of System.Nullable(Of Boolean))
    Public Property DONOTCALLREASONCODEID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property PHONEISCONFIDENTIAL As InArgument(Of System.Nullable(Of Boolean))
    Public Property PHONEINFOSOURCECODEID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property PHONEINFOSOURCECOMMENTS As InArgument(Of String)
    Public Property ADDEMAILADDRESS As InArgument(Of System.Nullable(Of Boolean))
    Public Property EMAILADDRESSTYPECODEID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property EMAILADDRESS As InArgument(Of String)
    Public Property EMAILADDRESSPRIMARY As InArgument(Of System.Nullable(Of Boolean))
    Public Property DONOTEMAIL As InArgument(Of System.Nullable(Of Boolean))
    Public Property EMAILADDRESSINFOSOURCECODEID As InArgument(Of System.Nullable(Of System.Guid))
    Public Property EMAILADDRESSINFOSOURCECOMMENTS As InArgument(Of String)

    ''' <summary>
    ''' Copies arguments onto fd one field at a time, in declaration order, each guarded by its own
    ''' Expression check so that only arguments with an expression overwrite fd. For example, if
    ''' only CITY is bound to an expression that gives "Springfield" and everything else is unbound,
    ''' fd.CITY becomes "Springfield" and every other field of fd is left as it was. No field
    ''' depends on another here, so reordering these blocks does not change the result.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As WebApiClient.AddForms.Relationship.OrganizationRecordToIndividualRelationshipAddDataFormData)
      ' Testing Expression instead of the evaluated value is what lets a bound expression that
      ' gives Nothing still clear a field, while an unbound argument is never evaluated at all.
      If RECIPROCALCONSTITUENTID.Expression IsNot Nothing Then
        fd.RECIPROCALCONSTITUENTID = RECIPROCALCONSTITUENTID.Get(context)
      End If
      If RECIPROCALTYPECODEID.Expression IsNot Nothing Then
        fd.RECIPROCALTYPECODEID = RECIPROCALTYPECODEID.Get(context)
      End If
      If RELATIONSHIPTYPECODEID.Expression IsNot Nothing Then
        fd.RELATIONSHIPTYPECODEID = RELATIONSHIPTYPECODEID.Get(context)
      End If
      If ISCONTACT.Expression IsNot Nothing Then
        fd.ISCONTACT = ISCONTACT.Get(context)
      End If
      If ISPRIMARYCONTACT.Expression IsNot Nothing Then
        fd.ISPRIMARYCONTACT = ISPRIMARYCONTACT.Get(context)
      End If
      If CONTACTTYPECODEID.Expression IsNot Nothing Then
        fd.CONTACTTYPECODEID = CONTACTTYPECODEID.Get(context)
      End If
      If RELATIONSHIPSTARTDATE.Expression IsNot Nothing Then
        fd.RELATIONSHIPSTARTDATE = RELATIONSHIPSTARTDATE.Get(context)
      End If
      If RELATIONSHIPENDDATE.Expression IsNot Nothing Then
        fd.RELATIONSHIPENDDATE = RELATIONSHIPENDDATE.Get(context)
      End If
      If POSITION.Expression IsNot Nothing Then
        fd.POSITION = POSITION.Get(context)
      End If
      If ISPRIMARYBUSINESS.Expression IsNot Nothing Then
        fd.ISPRIMARYBUSINESS = ISPRIMARYBUSINESS.Get(context)
      End If
      ' ADDADDRESS is copied like any other field. The address fields after it are copied whatever
      ' its value, so bound address values reach fd even when ADDADDRESS is False or unbound.
      If ADDADDRESS.Expression IsNot Nothing Then
        fd.ADDADDRESS = ADDADDRESS.Get(context)
      End If
      If ADDRESSTYPECODEID.Expression IsNot Nothing Then
        fd.ADDRESSTYPECODEID = ADDRESSTYPECODEID.Get(context)
      End If
      If ADDRESSBLOCK.Expression IsNot Nothing Then
        fd.ADDRESSBLOCK = ADDRESSBLOCK.Get(context)
      End If
      If CITY.Expression IsNot Nothing Then
        fd.CITY = CITY.Get(context)
      End If
      If STATEID.Expression IsNot Nothing Then
        fd.STATEID = STATEID.Get(context)
      End If
      If POSTCODE.Expression IsNot Nothing Then
        fd.POSTCODE = POSTCODE.Get(context)
      End If
      If COUNTRYID.Expression IsNot Nothing Then
        fd.COUNTRYID = COUNTRYID.Get(context)
      End If
      If DONOTMAIL.Expression IsNot Nothing Then
        fd.DONOTMAIL = DONOTMAIL.Get(context)
      End If
      If CART.Expression IsNot Nothing Then
        fd.CART = CART.Get(context)
      End If
      If LOT.Expression IsNot Nothing Then
        fd.LOT = LOT.Get(context)
      End If
      If DPC.Expression IsNot Nothing Then
        fd.DPC = DPC.Get(context)
      End If
      ' STARTDATE and ENDDATE here belong to the address group and are separate from
      ' RELATIONSHIPSTARTDATE and RELATIONSHIPENDDATE, which were copied above.
      If STARTDATE.Expression IsNot Nothing Then
        fd.STARTDATE = STARTDATE.Get(context)
      End If
      If ENDDATE.Expression IsNot Nothing Then
        fd.ENDDATE = ENDDATE.Get(context)
      End If
      If PRIMARY.Expression IsNot Nothing Then
        fd.PRIMARY = PRIMARY.Get(context)
      End If
      If UPDATEMATCHINGSPOUSEADDRESSES.Expression IsNot Nothing Then
        fd.UPDATEMATCHINGSPOUSEADDRESSES = UPDATEMATCHINGSPOUSEADDRESSES.Get(context)
      End If
      If OMITFROMVALIDATION.Expression IsNot Nothing Then
        fd.OMITFROMVALIDATION = OMITFROMVALIDATION.Get(context)
      End If
      If COUNTYCODEID.Expression IsNot Nothing Then
        fd.COUNTYCODEID = COUNTYCODEID.Get(context)
      End If
      If CONGRESSIONALDISTRICTCODEID.Expression IsNot Nothing Then
        fd.CONGRESSIONALDISTRICTCODEID = CONGRESSIONALDISTRICTCODEID.Get(context)
      End If
      If STATEHOUSEDISTRICTCODEID.Expression IsNot Nothing Then
        fd.STATEHOUSEDISTRICTCODEID = STATEHOUSEDISTRICTCODEID.Get(context)
      End If
      If STATESENATEDISTRICTCODEID.Expression IsNot Nothing Then
        fd.STATESENATEDISTRICTCODEID = STATESENATEDISTRICTCODEID.Get(context)
      End If
      If LOCALPRECINCTCODEID.Expression IsNot Nothing Then
        fd.LOCALPRECINCTCODEID = LOCALPRECINCTCODEID.Get(context)
      End If
      If INFOSOURCECODEID.Expression IsNot Nothing Then
        fd.INFOSOURCECODEID = INFOSOURCECODEID.Get(context)
      End If
      If REGIONCODEID.Expression IsNot Nothing Then
        fd.REGIONCODEID = REGIONCODEID.Get(context)
      End If
      ' Validation fields such as the last attempt date, message and certification data are copied
      ' only when bound, just like user-entered data. Leaving them unbound keeps the values from
      ' the loaded form data.
      If LASTVALIDATIONATTEMPTDATE.Expression IsNot Nothing Then
        fd.LASTVALIDATIONATTEMPTDATE = LASTVALIDATIONATTEMPTDATE.Get(context)
      End If
      If VALIDATIONMESSAGE.Expression IsNot Nothing Then
        fd.VALIDATIONMESSAGE = VALIDATIONMESSAGE.Get(context)
      End If
      If CERTIFICATIONDATA.Expression IsNot Nothing Then
        fd.CERTIFICATIONDATA = CERTIFICATIONDATA.Get(context)
      End If
      If DONOTMAILREASONCODEID.Expression IsNot Nothing Then
        fd.DONOTMAILREASONCODEID = DONOTMAILREASONCODEID.Get(context)
      End If
      If JOBCATEGORYCODEID.Expression IsNot Nothing Then
        fd.JOBCATEGORYCODEID = JOBCATEGORYCODEID.Get(context)
      End If
      ' REPLACERELATIONSHIP and REPLACEMENTRELATIONSHIPID are copied independently, so this method
      ' does not check that they agree with each other.
      If REPLACERELATIONSHIP.Expression IsNot Nothing Then
        fd.REPLACERELATIONSHIP = REPLACERELATIONSHIP.Get(context)
      End If
      If REPLACEMENTRELATIONSHIPID.Expression IsNot Nothing Then
        fd.REPLACEMENTRELATIONSHIPID = REPLACEMENTRELATIONSHIPID.Get(context)
      End If
      If INFOSOURCECOMMENTS.Expression IsNot Nothing Then
        fd.INFOSOURCECOMMENTS = INFOSOURCECOMMENTS.Get(context)
      End If
      If COMMENTS.Expression IsNot Nothing Then
        fd.COMMENTS = COMMENTS.Get(context)
      End If
      ' ADDPHONE gates nothing in this method: the phone fields that follow are copied whenever
      ' they are bound, whatever the flag says.
      If ADDPHONE.Expression IsNot Nothing Then
        fd.ADDPHONE = ADDPHONE.Get(context)
      End If
      If PHONETYPECODEID.Expression IsNot Nothing Then
        fd.PHONETYPECODEID = PHONETYPECODEID.Get(context)
      End If
      ' The bracketed argument is read with its escaped name and written to fd.NUMBER, the same
      ' member name without brackets.
      If [NUMBER].Expression IsNot Nothing Then
        fd.NUMBER = [NUMBER].Get(context)
      End If
      If PHONECOUNTRYID.Expression IsNot Nothing Then
        fd.PHONECOUNTRYID = PHONECOUNTRYID.Get(context)
      End If
      If PHONESTARTTIME.Expression IsNot Nothing Then
        fd.PHONESTARTTIME = PHONESTARTTIME.Get(context)
      End If
      If PHONEENDTIME.Expression IsNot Nothing Then
        fd.PHONEENDTIME = PHONEENDTIME.Get(context)
      End If
      If PHONESTARTDATE.Expression IsNot Nothing Then
        fd.PHONESTARTDATE = PHONESTARTDATE.Get(context)
      End If
      If PHONEPRIMARY.Expression IsNot Nothing Then
        fd.PHONEPRIMARY = PHONEPRIMARY.Get(context)
      End If
      If DONOTCALL.Expression IsNot Nothing Then
        fd.DONOTCALL = DONOTCALL.Get(context)
      End If
      If DONOTCALLREASONCODEID.Expression IsNot Nothing Then
        fd.DONOTCALLREASONCODEID = DONOTCALLREASONCODEID.Get(context)
      End If
      If PHONEISCONFIDENTIAL.Expression IsNot Nothing Then
        fd.PHONEISCONFIDENTIAL = PHONEISCONFIDENTIAL.Get(context)
      End If
      If PHONEINFOSOURCECODEID.Expression IsNot Nothing Then
        fd.PHONEINFOSOURCECODEID = PHONEINFOSOURCECODEID.Get(context)
      End If
      If PHONEINFOSOURCECOMMENTS.Expression IsNot Nothing Then
        fd.PHONEINFOSOURCECOMMENTS = PHONEINFOSOURCECOMMENTS.Get(context)
      End If
      ' The email group follows the same pattern as the address and phone groups: the
      ' ADDEMAILADDRESS flag and the email fields are each copied on their own, with no check
      ' between them.
      If ADDEMAILADDRESS.Expression IsNot Nothing Then
        fd.ADDEMAILADDRESS = ADDEMAILADDRESS.Get(context)
      End If
      If EMAILADDRESSTYPECODEID.Expression IsNot Nothing Then
        fd.EMAILADDRESSTYPECODEID = EMAILADDRESSTYPECODEID.Get(context)
      End If
      If EMAILADDRESS.Expression IsNot Nothing Then
        fd.EMAILADDRESS = EMAILADDRESS.Get(context)
      End If
      If EMAILADDRESSPRIMARY.Expression IsNot Nothing Then
        fd.EMAILADDRESSPRIMARY = EMAILADDRESSPRIMARY.Get(context)
      End If
      If DONOTEMAIL.Expression IsNot Nothing Then
        fd.DONOTEMAIL = DONOTEMAIL.Get(context)
      End If
      If EMAILADDRESSINFOSOURCECODEID.Expression IsNot Nothing Then
        fd.EMAILADDRESSINFOSOURCECODEID = EMAILADDRESSINFOSOURCECODEID.Get(context)
      End If
      If EMAILADDRESSINFOSOURCECOMMENTS.Expression IsNot Nothing Then
        fd.EMAILADDRESSINFOSOURCECOMMENTS = EMAILADDRESSINFOSOURCECOMMENTS.Get(context)
      End If
    End Sub

    ''' <summary>
    ''' Returns whatever the web API client's LoadData gives back for the provider and context
    ''' record id, with no checks of its own. The workflow context parameter is not used here, and
    ''' contextRecordId is passed through unchanged.
    ''' </summary>
    Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As WebApiClient.AddForms.Relationship.OrganizationRecordToIndividualRelationshipAddDataFormData
      Return WebApiClient.AddForms.Relationship.OrganizationRecordToIndividualRelationshipAddDataForm.LoadData(provider, contextRecordId)
    End Function

    ''' <summary>
    ''' The next four properties return fixed catalog metadata and never read any argument or any
    ''' state.
    ''' </summary>
    Public Overrides ReadOnly Property CatalogSpecName As String
      Get
        Return "Organization Record To Individual Relationship Add Data Form"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
        ' The description text says individual/faculty, while the spec name above says individual;
        ' both strings are returned exactly as written.
        Return "This form is used to add an organization record to individual/faculty relationship."
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
        ' The record type this form adds, reported as Relationship.
        Return "Relationship"
      End Get
    End Property

    Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
      Get
        ' The context record type is reported as Constituent, which is the kind of record whose id
        ' ExecuteDataFormLoad passes to LoadData as contextRecordId.
        Return "Constituent"
      End Get
    End Property
  End Class
End Namespace
