' Exposes an add form for organization-to-individual contact relationships as a workflow activity
' that can be dropped into a designer. Each input argument mirrors one field of
' ContactRelationshipOrganizationToIndividualAddFormData. ExecuteDataFormLoad gets the form's
' starting values through the web API client. AssignValuesToFormData then overlays only the
' arguments the workflow author actually bound. The inherited AddForm(Of
' ContactRelationshipOrganizationToIndividualAddFormData) logic calls both overrides and reads the
' four CatalogSpec properties, which describe the activity as a catalog entry.
#Region " Imports "

Imports System.CodeDom.Compiler
Imports System.Activities
Imports System.ComponentModel

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship
Imports Eltelix.DorveTec.Workflow.CatalogActivities

#End Region

Namespace AddForms.Relationship

''' <summary>
''' The Designer attribute tells the workflow designer to render this activity with AddFormDesigner.
''' The toolbox attribute names an embedded image resource and the label shown in the toolbox.
''' NotInheritable stops further subclassing, so the set of overrides below is final for this form.
''' </summary>
<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
<Designer(GetType(AddFormDesigner))> _
<ActivityToolboxInfoAttribute(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.save_and_newToolbox.png", "ContactRelationshipOrganizationToIndividualAddForm")> _
Public NotInheritable Class ContactRelationshipOrganizationToIndividualAddForm
    Inherits AddForm(Of ContactRelationshipOrganizationToIndividualAddFormData)
    #Region " Input Properties "
    ''' <summary>
    ''' Every input argument is optional. When one is left unbound, its Expression is Nothing and
    ''' the matching form data field keeps whatever value the load step produced. Binding an
    ''' argument replaces that value, even when the bound expression evaluates to Nothing or an
    ''' empty string.
    ''' </summary>
    Public Property [KEYNAME] As InArgument(Of String)
    Public Property [FIRSTNAME] As InArgument(Of String)
    ''' <summary>
    ''' Nullable(Of Guid) lets a bound expression deliberately supply no identifier. This is a
    ''' different outcome from leaving the argument unbound: a bound Nothing overwrites a loaded
    ''' Guid with null, while an unbound argument leaves the loaded Guid untouched.
    ''' </summary>
    Public Property [RECIPROCALCONSTITUENTID] As InArgument(Of Nullable(Of Guid))
    Public Property [RECIPROCALTYPECODEID] As InArgument(Of Nullable(Of Guid))
    Public Property [RELATIONSHIPTYPECODEID] As InArgument(Of Nullable(Of Guid))
    Public Property [CONTACTTYPECODEID] As InArgument(Of Nullable(Of Guid))
    ''' <summary>
    ''' This class copies ADDADDRESS and every address-related argument that follows, each one
    ''' independently. Setting ADDADDRESS to False here does not stop those other fields from being
    ''' copied onto the form data.
    ''' </summary>
    Public Property [ADDADDRESS] As InArgument(Of Nullable(Of Boolean))
    Public Property [ADDRESSTYPECODEID] As InArgument(Of Nullable(Of Guid))
    Public Property [ADDRESSBLOCK] As InArgument(Of String)
    Public Property [CITY] As InArgument(Of String)
    Public Property [STATEID] As InArgument(Of Nullable(Of Guid))
    Public Property [POSTCODE] As InArgument(Of String)
    Public Property [COUNTRYID] As InArgument(Of Nullable(Of Guid))
    Public Property [DONOTMAIL] As InArgument(Of Nullable(Of Boolean))
    Public Property [CART] As InArgument(Of String)
    Public Property [LOT] As InArgument(Of String)
    Public Property [DPC] As InArgument(Of String)
    ''' <summary>
    ''' STARTDATE and ENDDATE use the platform's MonthDay type rather than DateTime. Any expression
    ''' bound to them must therefore produce a MonthDay value.
    ''' </summary>
    Public Property [STARTDATE] As InArgument(Of MonthDay)
    Public Property [ENDDATE] As InArgument(Of MonthDay)
    Public Property [PRIMARY] As InArgument(Of Nullable(Of Boolean))
    Public Property [UPDATEMATCHINGSPOUSEADDRESSES] As InArgument(Of Nullable(Of Boolean))
    Public Property [OMITFROMVALIDATION] As InArgument(Of Nullable(Of Boolean))
    Public Property [COUNTYCODEID] As InArgument(Of Nullable(Of Guid))
    Public Property [CONGRESSIONALDISTRICTCODEID] As InArgument(Of Nullable(Of Guid))
    Public Property [STATEHOUSEDISTRICTCODEID] As InArgument(Of Nullable(Of Guid))
    Public Property [STATESENATEDISTRICTCODEID] As InArgument(Of Nullable(Of Guid))
    Public Property [LOCALPRECINCTCODEID] As InArgument(Of Nullable(Of Guid))
    Public Property [INFOSOURCECODEID] As InArgument(Of Nullable(Of Guid))
    Public Property [REGIONCODEID] As InArgument(Of Nullable(Of Guid))
    Public Property [LASTVALIDATIONATTEMPTDATE] As InArgument(Of Nullable(Of DateTime))
    Public Property [VALIDATIONMESSAGE] As InArgument(Of String)
    Public Property [CERTIFICATIONDATA] As InArgument(Of Nullable(Of Integer))
    Public Property [DONOTMAILREASONCODEID] As InArgument(Of Nullable(Of Guid))
    Public Property [SKIP_ADDING_SECURITYGROUPS] As InArgument(Of Nullable(Of Boolean))
    Public Property [SKIP_ADDING_SITES] As InArgument(Of Nullable(Of Boolean))
    ''' <summary>
    ''' ADDPHONE and the phone arguments after it follow the same pattern as the address group. Each
    ''' is copied on its own, with no dependence on the value of ADDPHONE.
    ''' </summary>
    Public Property [ADDPHONE] As InArgument(Of Nullable(Of Boolean))
    Public Property [PHONETYPECODEID] As InArgument(Of Nullable(Of Guid))
    Public Property [NUMBER] As InArgument(Of String)
    Public Property [PHONECOUNTRYID] As InArgument(Of Nullable(Of Guid))
    ''' <summary>
    ''' PHONESTARTTIME and PHONEENDTIME are typed as HourMinute, so bound expressions must yield
    ''' that type. PHONESTARTDATE, by contrast, is a nullable DateTime.
    ''' </summary>
    Public Property [PHONESTARTTIME] As InArgument(Of HourMinute)
    Public Property [PHONEENDTIME] As InArgument(Of HourMinute)
    Public Property [PHONESTARTDATE] As InArgument(Of Nullable(Of DateTime))
    Public Property [PHONEPRIMARY] As InArgument(Of Nullable(Of Boolean))
    Public Property [DONOTCALL] As InArgument(Of Nullable(Of Boolean))
    Public Property [DONOTCALLREASONCODEID] As InArgument(Of Nullable(Of Guid))
    Public Property [PHONEISCONFIDENTIAL] As InArgument(Of Nullable(Of Boolean))
    Public Property [PHONEINFOSOURCECODEID] As InArgument(Of Nullable(Of Guid))
    Public Property [PHONEINFOSOURCECOMMENTS] As InArgument(Of String)
    ''' <summary>
    ''' ADDEMAILADDRESS and the email arguments below it are handled in the same independent,
    ''' field-by-field way as the phone and address groups.
    ''' </summary>
    Public Property [ADDEMAILADDRESS] As InArgument(Of Nullable(Of Boolean))
    Public Property [EMAILADDRESSTYPECODEID] As InArgument(Of Nullable(Of Guid))
    Public Property [EMAILADDRESS] As InArgument(Of String)
    Public Property [EMAILADDRESSPRIMARY] As InArgument(Of Nullable(Of Boolean))
    Public Property [DONOTEMAIL] As InArgument(Of Nullable(Of Boolean))
    Public Property [EMAILADDRESSINFOSOURCECODEID] As InArgument(Of Nullable(Of Guid))
    Public Property [EMAILADDRESSINFOSOURCECOMMENTS] As InArgument(Of String)
    #End Region

   #Region " Activity Methods "

    ''' <summary>
    ''' Builds the final form data by overlaying workflow inputs onto fd, which already holds the
    ''' loaded values. Each argument is handled by its own If block, so the blocks can be reordered,
    ''' added or removed without affecting one another. For example, suppose CITY is bound to an
    ''' expression yielding "Springfield" and STATEID is unbound. Then fd.CITY becomes "Springfield"
    ''' and fd.STATEID keeps whatever LoadData returned.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(context As CodeActivityContext, fd As ContactRelationshipOrganizationToIndividualAddFormData)
        ' The test checks Expression instead of the evaluated value so that "not bound" and "bound
        ' to Nothing" stay distinct. Calling Get on an argument with no expression would only
        ' return the type's default value and silently clear the loaded field. When a new argument
        ' is added to the class, it needs a matching block here, or its binding is ignored.
        If Not Me.[KEYNAME].Expression Is Nothing Then
            fd.KEYNAME = Me.[KEYNAME].Get(context)
        End If
        If Not Me.[FIRSTNAME].Expression Is Nothing Then
            fd.FIRSTNAME = Me.[FIRSTNAME].Get(context)
        End If
        If Not Me.[RECIPROCALCONSTITUENTID].Expression Is Nothing Then
            fd.RECIPROCALCONSTITUENTID = Me.[RECIPROCALCONSTITUENTID].Get(context)
        End If
        If Not Me.[RECIPROCALTYPECODEID].Expression Is Nothing Then
            fd.RECIPROCALTYPECODEID = Me.[RECIPROCALTYPECODEID].Get(context)
        End If
        If Not Me.[RELATIONSHIPTYPECODEID].Expression Is Nothing Then
            fd.RELATIONSHIPTYPECODEID = Me.[RELATIONSHIPTYPECODEID].Get(context)
        End If
        If Not Me.[CONTACTTYPECODEID].Expression Is Nothing Then
            fd.CONTACTTYPECODEID = Me.[CONTACTTYPECODEID].Get(context)
        End If
        If Not Me.[ADDADDRESS].Expression Is Nothing Then
            fd.ADDADDRESS = Me.[ADDADDRESS].Get(context)
        End If
        If Not Me.[ADDRESSTYPECODEID].Expression Is Nothing Then
            fd.ADDRESSTYPECODEID = Me.[ADDRESSTYPECODEID].Get(context)
        End If
        If Not Me.[ADDRESSBLOCK].Expression Is Nothing Then
            fd.ADDRESSBLOCK = Me.[ADDRESSBLOCK].Get(context)
        End If
        If Not Me.[CITY].Expression Is Nothing Then
            fd.CITY = Me.[CITY].Get(context)
        End If
        If Not Me.[STATEID].Expression Is Nothing Then
            fd.STATEID = Me.[STATEID].Get(context)
        End If
        If Not Me.[POSTCODE].Expression Is Nothing Then
            fd.POSTCODE = Me.[POSTCODE].Get(context)
        End If
        If Not Me.[COUNTRYID].Expression Is Nothing Then
            fd.COUNTRYID = Me.[COUNTRYID].Get(context)
        End If
        If Not Me.[DONOTMAIL].Expression Is Nothing Then
            fd.DONOTMAIL = Me.[DONOTMAIL].Get(context)
        End If
        If Not Me.[CART].Expression Is Nothing Then
            fd.CART = Me.[CART].Get(context)
        End If
        If Not Me.[LOT].Expression Is Nothing Then
            fd.LOT = Me.[LOT].Get(context)
        End If
        If Not Me.[DPC].Expression Is Nothing Then
            fd.DPC = Me.[DPC].Get(context)
        End If
        ' The MonthDay values are copied as whatever the bound expression evaluates to. No range
        ' or ordering check between STARTDATE and ENDDATE is made in this method.
        If Not Me.[STARTDATE].Expression Is Nothing Then
            fd.STARTDATE = Me.[STARTDATE].Get(context)
        End If
        If Not Me.[ENDDATE].Expression Is Nothing Then
            fd.ENDDATE = Me.[ENDDATE].Get(context)
        End If
        If Not Me.[PRIMARY].Expression Is Nothing Then
            fd.[PRIMARY] = Me.[PRIMARY].Get(context)
        End If
        If Not Me.[UPDATEMATCHINGSPOUSEADDRESSES].Expression Is Nothing Then
            fd.UPDATEMATCHINGSPOUSEADDRESSES = Me.[UPDATEMATCHINGSPOUSEADDRESSES].Get(context)
        End If
        If Not Me.[OMITFROMVALIDATION].Expression Is Nothing Then
            fd.OMITFROMVALIDATION = Me.[OMITFROMVALIDATION].Get(context)
        End If
        If Not Me.[COUNTYCODEID].Expression Is Nothing Then
            fd.COUNTYCODEID = Me.[COUNTYCODEID].Get(context)
        End If
        If Not Me.[CONGRESSIONALDISTRICTCODEID].Expression Is Nothing Then
            fd.CONGRESSIONALDISTRICTCODEID = Me.[CONGRESSIONALDISTRICTCODEID].Get(context)
        End If
        If Not Me.[STATEHOUSEDISTRICTCODEID].Expression Is Nothing Then
            fd.STATEHOUSEDISTRICTCODEID = Me.[STATEHOUSEDISTRICTCODEID].Get(context)
        End If
        If Not Me.[STATESENATEDISTRICTCODEID].Expression Is Nothing Then
            fd.STATESENATEDISTRICTCODEID = Me.[STATESENATEDISTRICTCODEID].Get(context)
        End If
        If Not Me.[LOCALPRECINCTCODEID].Expression Is Nothing Then
            fd.LOCALPRECINCTCODEID = Me.[LOCALPRECINCTCODEID].Get(context)
        End If
        If Not Me.[INFOSOURCECODEID].Expression Is Nothing Then
            fd.INFOSOURCECODEID = Me.[INFOSOURCECODEID].Get(context)
        End If
        If Not Me.[REGIONCODEID].Expression Is Nothing Then
            fd.REGIONCODEID = Me.[REGIONCODEID].Get(context)
        End If
        ' LASTVALIDATIONATTEMPTDATE, VALIDATIONMESSAGE and CERTIFICATIONDATA are plain inputs
        ' here, like every other field. A workflow can set them directly, and nothing in this
        ' method derives or validates them.
        If Not Me.[LASTVALIDATIONATTEMPTDATE].Expression Is Nothing Then
            fd.LASTVALIDATIONATTEMPTDATE = Me.[LASTVALIDATIONATTEMPTDATE].Get(context)
        End If
        If Not Me.[VALIDATIONMESSAGE].Expression Is Nothing Then
            fd.VALIDATIONMESSAGE = Me.[VALIDATIONMESSAGE].Get(context)
        End If
        If Not Me.[CERTIFICATIONDATA].Expression Is Nothing Then
            fd.CERTIFICATIONDATA = Me.[CERTIFICATIONDATA].Get(context)
        End If
        If Not Me.[DONOTMAILREASONCODEID].Expression Is Nothing Then
            fd.DONOTMAILREASONCODEID = Me.[DONOTMAILREASONCODEID].Get(context)
        End If
        ' The two SKIP_ADDING flags pass straight through like the other Boolean arguments. How
        ' they are acted on is decided by whatever consumes the form data, not by this activity.
        If Not Me.[SKIP_ADDING_SECURITYGROUPS].Expression Is Nothing Then
            fd.SKIP_ADDING_SECURITYGROUPS = Me.[SKIP_ADDING_SECURITYGROUPS].Get(context)
        End If
        If Not Me.[SKIP_ADDING_SITES].Expression Is Nothing Then
            fd.SKIP_ADDING_SITES = Me.[SKIP_ADDING_SITES].Get(context)
        End If
        If Not Me.[ADDPHONE].Expression Is Nothing Then
            fd.ADDPHONE = Me.[ADDPHONE].Get(context)
        End If
        If Not Me.[PHONETYPECODEID].Expression Is Nothing Then
            fd.PHONETYPECODEID = Me.[PHONETYPECODEID].Get(context)
        End If
        If Not Me.[NUMBER].Expression Is Nothing Then
            fd.NUMBER = Me.[NUMBER].Get(context)
        End If
        If Not Me.[PHONECOUNTRYID].Expression Is Nothing Then
            fd.PHONECOUNTRYID = Me.[PHONECOUNTRYID].Get(context)
        End If
        ' The HourMinute values are passed through as they are, with no comparison between
        ' PHONESTARTTIME and PHONEENDTIME.
        If Not Me.[PHONESTARTTIME].Expression Is Nothing Then
            fd.PHONESTARTTIME = Me.[PHONESTARTTIME].Get(context)
        End If
        If Not Me.[PHONEENDTIME].Expression Is Nothing Then
            fd.PHONEENDTIME = Me.[PHONEENDTIME].Get(context)
        End If
        If Not Me.[PHONESTARTDATE].Expression Is Nothing Then
            fd.PHONESTARTDATE = Me.[PHONESTARTDATE].Get(context)
        End If
        If Not Me.[PHONEPRIMARY].Expression Is Nothing Then
            fd.PHONEPRIMARY = Me.[PHONEPRIMARY].Get(context)
        End If
        If Not Me.[DONOTCALL].Expression Is Nothing Then
            fd.DONOTCALL = Me.[DONOTCALL].Get(context)
        End If
        If Not Me.[DONOTCALLREASONCODEID].Expression Is Nothing Then
            fd.DONOTCALLREASONCODEID = Me.[DONOTCALLREASONCODEID].Get(context)
        End If
        If Not Me.[PHONEISCONFIDENTIAL].Expression Is Nothing Then
            fd.PHONEISCONFIDENTIAL = Me.[PHONEISCONFIDENTIAL].Get(context)
        End If
        If Not Me.[PHONEINFOSOURCECODEID].Expression Is Nothing Then
            fd.PHONEINFOSOURCECODEID = Me.[PHONEINFOSOURCECODEID].Get(context)
        End If
        If Not Me.[PHONEINFOSOURCECOMMENTS].Expression Is Nothing Then
            fd.PHONEINFOSOURCECOMMENTS = Me.[PHONEINFOSOURCECOMMENTS].Get(context)
        End If
        If Not Me.[ADDEMAILADDRESS].Expression Is Nothing Then
            fd.ADDEMAILADDRESS = Me.[ADDEMAILADDRESS].Get(context)
        End If
        If Not Me.[EMAILADDRESSTYPECODEID].Expression Is Nothing Then
            fd.EMAILADDRESSTYPECODEID = Me.[EMAILADDRESSTYPECODEID].Get(context)
        End If
        If Not Me.[EMAILADDRESS].Expression Is Nothing Then
            fd.EMAILADDRESS = Me.[EMAILADDRESS].Get(context)
        End If
        If Not Me.[EMAILADDRESSPRIMARY].Expression Is Nothing Then
            fd.EMAILADDRESSPRIMARY = Me.[EMAILADDRESSPRIMARY].Get(context)
        End If
        If Not Me.[DONOTEMAIL].Expression Is Nothing Then
            fd.DONOTEMAIL = Me.[DONOTEMAIL].Get(context)
        End If
        If Not Me.[EMAILADDRESSINFOSOURCECODEID].Expression Is Nothing Then
            fd.EMAILADDRESSINFOSOURCECODEID = Me.[EMAILADDRESSINFOSOURCECODEID].Get(context)
        End If
        ' This is the last field in the overlay. After this method returns, fd holds the loaded
        ' values, with every bound argument's value taking their place.
        If Not Me.[EMAILADDRESSINFOSOURCECOMMENTS].Expression Is Nothing Then
            fd.EMAILADDRESSINFOSOURCECOMMENTS = Me.[EMAILADDRESSINFOSOURCECOMMENTS].Get(context)
        End If
    End Sub

   ''' <summary>
   ''' Returns an instance of ContactRelationshipOrganizationToIndividualAddFormData. This function can be changed to load data from sources.
   ''' </summary>
   ''' <param name="provider">DorveTecWebServiceProvider to be used to load data from sources.</param>
   ''' <returns>An instance of ContactRelationshipOrganizationToIndividualAddFormData containing initial values for the form.</returns>
    Protected Overrides Function ExecuteDataFormLoad(context As CodeActivityContext, provider As DorveTecWebServiceProvider, contextRecordId As String) As ContactRelationshipOrganizationToIndividualAddFormData
      ' Delegates entirely to the shared LoadData of the same-named client class and passes along
      ' the provider and contextRecordId. The workflow context is not used when loading. The
      ' Global-qualified name is required because this activity and the client class share a
      ' simple name, and both the enclosing AddForms.Relationship namespace and the imported
      ' WebApiClient namespace would otherwise make the reference ambiguous.
      Return Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Relationship.ContactRelationshipOrganizationToIndividualAddForm.LoadData(provider, contextRecordId)
    End Function

   #End Region

   #Region " ICatalogActivitySpecification implementation "
   ''' <summary>
   ''' The four CatalogSpec properties return fixed strings, so they give the same answer for every
   ''' instance and every run. Changing these strings changes how the activity is listed and
   ''' described in the catalog.
   ''' </summary>
   Public Overrides ReadOnly Property CatalogSpecName As String
      Get
         Return "Contact Relationship Organization to Individual Add Form"
      End Get
   End Property

   Public Overrides ReadOnly Property CatalogSpecDescription As String
      Get
         Return "This form is used to add an organization to individual contact relationship record."
      End Get
   End Property

   ''' <summary>
   ''' Reports "Relationship" as the kind of record this form adds. This is the record type the
   ''' activity produces, as opposed to the record it is launched from.
   ''' </summary>
   Public Overrides ReadOnly Property CatalogSpecRecordType As String
      Get
         Return "Relationship"
      End Get
   End Property

   ''' <summary>
   ''' Reports "Constituent" as the context record type. This is the kind of record whose identifier
   ''' arrives as contextRecordId in ExecuteDataFormLoad and is forwarded to LoadData.
   ''' </summary>
   Public Overrides ReadOnly Property CatalogSpecContextRecordType As String
      Get
         Return "Constituent"
      End Get
   End Property
   #End Region
End Class
End Namespace
