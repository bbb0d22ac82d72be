' Maps a set of workflow inputs onto an individual add-form data object as a Windows Workflow
' Foundation code activity. Each input is an InArgument property, and one override,
' AssignValuesToFormData, receives the activity context and the form data object. For each
' argument that has an expression bound, it reads the value from the context and writes it to the
' same-named field of the data object. Arguments left without an expression are skipped, so those
' fields keep whatever value the data object already held.
Imports System.Activities
Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent
Imports Eltelix.DorveTec.Workflow.CatalogActivities

Namespace AddForms.Constituent
''' <summary>
''' The toolbox attribute gives the activity a display name and an embedded image resource. The
''' class is sealed and inherits its execution from FormDataAssignValues, which is specialised to
''' IndividualAddFormData so that the override below receives that concrete type.
''' </summary>
<ActivityToolboxInfo(GetType(ActivityToolboxInfoAttribute), "Eltelix.DorveTec.Workflow.CatalogActivities.assignToolbox.png", "IndividualAddForm (Assign Values)")>
<GeneratedCode("SyneTro", "2010.7.1.0")>
Public NotInheritable Class IndividualAddFormAssignValues
    Inherits FormDataAssignValues(Of IndividualAddFormData)
    ''' <summary>
    ''' Each property is a workflow input whose name matches a field on IndividualAddFormData
    ''' exactly. The method below copies a property to the field of the same name, so a renamed or
    ''' newly added property must get its own matching If block there, or it is silently ignored.
    ''' </summary>
    Public Property [LASTNAME] As InArgument(Of String)
    Public Property [FIRSTNAME] As InArgument(Of String)
    Public Property [MIDDLENAME] As InArgument(Of String)
    Public Property [MAIDENNAME] As InArgument(Of String)
    Public Property [NICKNAME] As InArgument(Of String)
    ''' <summary>
    ''' Code-table identifiers are nullable Guids. An expression that evaluates to Nothing therefore
    ''' writes Nothing into the form field rather than leaving it untouched.
    ''' </summary>
    Public Property [MARITALSTATUSCODEID] As InArgument(Of System.Guid?)
    Public Property [TITLECODEID] As InArgument(Of System.Guid?)
    Public Property [TITLE2CODEID] As InArgument(Of System.Guid?)
    Public Property [SUFFIXCODEID] As InArgument(Of System.Guid?)
    Public Property [SUFFIX2CODEID] As InArgument(Of System.Guid?)
    ''' <summary>
    ''' Uses the form data's own nested enum type, so a bound expression must yield a
    ''' GENDERCODEVALUES member and not a raw string or integer.
    ''' </summary>
    Public Property [GENDERCODE] As InArgument(Of IndividualAddFormData.GENDERCODEVALUES)
    Public Property [BIRTHDATE] As InArgument(Of Global.Eltelix.DorveTec.FuzzyDate)
    ''' <summary>
    ''' Both image fields take byte arrays, and Get assigns whatever array reference the bound
    ''' expression yields.
    ''' </summary>
    Public Property [PICTURE] As InArgument(Of Byte())
    Public Property [PICTURETHUMBNAIL] As InArgument(Of Byte())
    Public Property [WEBADDRESS] As InArgument(Of String)
    ''' <summary>
    ''' The ADDRESS_, PHONE_ and EMAILADDRESS_ prefixed inputs map one-to-one onto the identically
    ''' prefixed fields of the form data.
    ''' </summary>
    Public Property [ADDRESS_ADDRESSTYPECODEID] As InArgument(Of System.Guid?)
    Public Property [ADDRESS_COUNTRYID] As InArgument(Of System.Guid?)
    Public Property [ADDRESS_ADDRESSBLOCK] As InArgument(Of String)
    Public Property [ADDRESS_CITY] As InArgument(Of String)
    Public Property [ADDRESS_STATEID] As InArgument(Of System.Guid?)
    Public Property [ADDRESS_POSTCODE] As InArgument(Of String)
    Public Property [ADDRESS_DONOTMAIL] As InArgument(Of System.Boolean?)
    Public Property [ADDRESS_DONOTMAILREASONCODEID] As InArgument(Of System.Guid?)
    Public Property [PHONE_PHONETYPECODEID] As InArgument(Of System.Guid?)
    Public Property [PHONE_NUMBER] As InArgument(Of String)
    Public Property [EMAILADDRESS_EMAILADDRESSTYPECODEID] As InArgument(Of System.Guid?)
    Public Property [EMAILADDRESS_EMAILADDRESS] As InArgument(Of String)
    ''' <summary>
    ''' Flag inputs are nullable Booleans, so a bound expression has three outcomes: True, False, or
    ''' Nothing, which clears the field.
    ''' </summary>
    Public Property [SKIP_ADDING_SECURITYGROUPS] As InArgument(Of System.Boolean?)
    Public Property [JOBTITLE] As InArgument(Of String)
    Public Property [OMITFROMVALIDATION] As InArgument(Of System.Boolean?)
    Public Property [DPC] As InArgument(Of String)
    Public Property [CART] As InArgument(Of String)
    Public Property [LOT] As InArgument(Of String)
    Public Property [COUNTYCODEID] As InArgument(Of System.Guid?)
    Public Property [CONGRESSIONALDISTRICTCODEID] As InArgument(Of System.Guid?)
    Public Property [LASTVALIDATIONATTEMPTDATE] As InArgument(Of System.DateTime?)
    Public Property [VALIDATIONMESSAGE] As InArgument(Of String)
    Public Property [CERTIFICATIONDATA] As InArgument(Of System.Int32?)
    Public Property [SKIP_ADDING_SITES] As InArgument(Of System.Boolean?)
    Public Property [INFOSOURCECODEID] As InArgument(Of System.Guid?)
    Public Property [ORIGINCODE] As InArgument(Of IndividualAddFormData.ORIGINCODEVALUES)

    ''' <summary>
    ''' Runs once per call with the current activity context. Every field is handled by its own
    ''' independent If block, so the order of the blocks has no effect on the result.
    ''' </summary>
    Protected Overrides Sub AssignValuesToFormData(context As System.Activities.CodeActivityContext, fd As Global.Eltelix.DorveTec.Constituent.Catalog.WebApiClient.AddForms.Constituent.IndividualAddFormData)
        ' Testing Expression rather than the value separates "not bound" from "bound to Nothing".
        ' For example, with LASTNAME bound to "Smith", FIRSTNAME unbound and MIDDLENAME bound to
        ' Nothing, fd.LASTNAME becomes "Smith", fd.FIRSTNAME keeps its prior value and
        ' fd.MIDDLENAME becomes Nothing.
        If Me.LASTNAME.Expression IsNot Nothing Then
            ' Get evaluates the argument within this context, so the value reflects the current
            ' workflow instance's data at execution time.
            fd.LASTNAME = Me.LASTNAME.Get(context)
        End If
        If Me.FIRSTNAME.Expression IsNot Nothing Then
            fd.FIRSTNAME = Me.FIRSTNAME.Get(context)
        End If
        If Me.MIDDLENAME.Expression IsNot Nothing Then
            fd.MIDDLENAME = Me.MIDDLENAME.Get(context)
        End If
        If Me.MAIDENNAME.Expression IsNot Nothing Then
            fd.MAIDENNAME = Me.MAIDENNAME.Get(context)
        End If
        If Me.NICKNAME.Expression IsNot Nothing Then
            fd.NICKNAME = Me.NICKNAME.Get(context)
        End If
        If Me.MARITALSTATUSCODEID.Expression IsNot Nothing Then
            fd.MARITALSTATUSCODEID = Me.MARITALSTATUSCODEID.Get(context)
        End If
        If Me.TITLECODEID.Expression IsNot Nothing Then
            fd.TITLECODEID = Me.TITLECODEID.Get(context)
        End If
        If Me.TITLE2CODEID.Expression IsNot Nothing Then
            fd.TITLE2CODEID = Me.TITLE2CODEID.Get(context)
        End If
        If Me.SUFFIXCODEID.Expression IsNot Nothing Then
            fd.SUFFIXCODEID = Me.SUFFIXCODEID.Get(context)
        End If
        If Me.SUFFIX2CODEID.Expression IsNot Nothing Then
            fd.SUFFIX2CODEID = Me.SUFFIX2CODEID.Get(context)
        End If
        If Me.GENDERCODE.Expression IsNot Nothing Then
            ' With no expression bound, the enum field keeps its existing value, which may be the
            ' enum's default if nothing set it earlier.
            fd.GENDERCODE = Me.GENDERCODE.Get(context)
        End If
        If Me.BIRTHDATE.Expression IsNot Nothing Then
            fd.BIRTHDATE = Me.BIRTHDATE.Get(context)
        End If
        If Me.PICTURE.Expression IsNot Nothing Then
            fd.PICTURE = Me.PICTURE.Get(context)
        End If
        If Me.PICTURETHUMBNAIL.Expression IsNot Nothing Then
            fd.PICTURETHUMBNAIL = Me.PICTURETHUMBNAIL.Get(context)
        End If
        If Me.WEBADDRESS.Expression IsNot Nothing Then
            fd.WEBADDRESS = Me.WEBADDRESS.Get(context)
        End If
        If Me.ADDRESS_ADDRESSTYPECODEID.Expression IsNot Nothing Then
            fd.ADDRESS_ADDRESSTYPECODEID = Me.ADDRESS_ADDRESSTYPECODEID.Get(context)
        End If
        If Me.ADDRESS_COUNTRYID.Expression IsNot Nothing Then
            fd.ADDRESS_COUNTRYID = Me.ADDRESS_COUNTRYID.Get(context)
        End If
        If Me.ADDRESS_ADDRESSBLOCK.Expression IsNot Nothing Then
            fd.ADDRESS_ADDRESSBLOCK = Me.ADDRESS_ADDRESSBLOCK.Get(context)
        End If
        If Me.ADDRESS_CITY.Expression IsNot Nothing Then
            fd.ADDRESS_CITY = Me.ADDRESS_CITY.Get(context)
        End If
        If Me.ADDRESS_STATEID.Expression IsNot Nothing Then
            fd.ADDRESS_STATEID = Me.ADDRESS_STATEID.Get(context)
        End If
        If Me.ADDRESS_POSTCODE.Expression IsNot Nothing Then
            fd.ADDRESS_POSTCODE = Me.ADDRESS_POSTCODE.Get(context)
        End If
        ' A bound expression yielding Nothing writes Nothing here, even if the data object already
        ' held True or False.
        If Me.ADDRESS_DONOTMAIL.Expression IsNot Nothing Then
            fd.ADDRESS_DONOTMAIL = Me.ADDRESS_DONOTMAIL.Get(context)
        End If
        If Me.ADDRESS_DONOTMAILREASONCODEID.Expression IsNot Nothing Then
            fd.ADDRESS_DONOTMAILREASONCODEID = Me.ADDRESS_DONOTMAILREASONCODEID.Get(context)
        End If
        If Me.PHONE_PHONETYPECODEID.Expression IsNot Nothing Then
            fd.PHONE_PHONETYPECODEID = Me.PHONE_PHONETYPECODEID.Get(context)
        End If
        If Me.PHONE_NUMBER.Expression IsNot Nothing Then
            fd.PHONE_NUMBER = Me.PHONE_NUMBER.Get(context)
        End If
        If Me.EMAILADDRESS_EMAILADDRESSTYPECODEID.Expression IsNot Nothing Then
            fd.EMAILADDRESS_EMAILADDRESSTYPECODEID = Me.EMAILADDRESS_EMAILADDRESSTYPECODEID.Get(context)
        End If
        If Me.EMAILADDRESS_EMAILADDRESS.Expression IsNot Nothing Then
            fd.EMAILADDRESS_EMAILADDRESS = Me.EMAILADDRESS_EMAILADDRESS.Get(context)
        End If
        If Me.SKIP_ADDING_SECURITYGROUPS.Expression IsNot Nothing Then
            fd.SKIP_ADDING_SECURITYGROUPS = Me.SKIP_ADDING_SECURITYGROUPS.Get(context)
        End If
        If Me.JOBTITLE.Expression IsNot Nothing Then
            fd.JOBTITLE = Me.JOBTITLE.Get(context)
        End If
        If Me.OMITFROMVALIDATION.Expression IsNot Nothing Then
            fd.OMITFROMVALIDATION = Me.OMITFROMVALIDATION.Get(context)
        End If
        If Me.DPC.Expression IsNot Nothing Then
            fd.DPC = Me.DPC.Get(context)
        End If
        If Me.CART.Expression IsNot Nothing Then
            fd.CART = Me.CART.Get(context)
        End If
        If Me.LOT.Expression IsNot Nothing Then
            fd.LOT = Me.LOT.Get(context)
        End If
        If Me.COUNTYCODEID.Expression IsNot Nothing Then
            fd.COUNTYCODEID = Me.COUNTYCODEID.Get(context)
        End If
        If Me.CONGRESSIONALDISTRICTCODEID.Expression IsNot Nothing Then
            fd.CONGRESSIONALDISTRICTCODEID = Me.CONGRESSIONALDISTRICTCODEID.Get(context)
        End If
        If Me.LASTVALIDATIONATTEMPTDATE.Expression IsNot Nothing Then
            fd.LASTVALIDATIONATTEMPTDATE = Me.LASTVALIDATIONATTEMPTDATE.Get(context)
        End If
        If Me.VALIDATIONMESSAGE.Expression IsNot Nothing Then
            fd.VALIDATIONMESSAGE = Me.VALIDATIONMESSAGE.Get(context)
        End If
        If Me.CERTIFICATIONDATA.Expression IsNot Nothing Then
            ' CERTIFICATIONDATA is a nullable Int32, so Nothing and zero are distinct values when
            ' written to the form field.
            fd.CERTIFICATIONDATA = Me.CERTIFICATIONDATA.Get(context)
        End If
        If Me.SKIP_ADDING_SITES.Expression IsNot Nothing Then
            fd.SKIP_ADDING_SITES = Me.SKIP_ADDING_SITES.Get(context)
        End If
        If Me.INFOSOURCECODEID.Expression IsNot Nothing Then
            fd.INFOSOURCECODEID = Me.INFOSOURCECODEID.Get(context)
        End If
        ' The last mapping follows the same pattern as the others, and no other fields of fd are
        ' written by this method.
        If Me.ORIGINCODE.Expression IsNot Nothing Then
            fd.ORIGINCODE = Me.ORIGINCODE.Get(context)
        End If
    End Sub
End Class
End Namespace
