' Wraps two add data forms of a web service as typed client-side objects. Each spec class holds a
' fixed form GUID, builds a load request through DataFormServices and gets the reply back as a
' typed data object. IndividualREcordSimplifiedAddDataFormData holds an individual's names, code
' GUIDs, gender, birth date and skip flags. SetValues fills it from a server DataFormItem, and
' BuildDataFormItemForSave turns it back into one under the same field names. The two codes
' classes translate between gender display strings and enum values, so UI text and stored values
' stay in step.
#Region "Imports"
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms
#End Region

Namespace AddForms.Constituent
#Region "Codes"

    ''' <summary>
    ''' Shared-only lookup between gender display strings and
    ''' IndividualREcordSimplifiedAddDataFormData.GENDERCODEVALUES; the private constructor blocks
    ''' instances.
    ''' </summary>
    Public NotInheritable Class IndividualREcordSimplifiedAddDataFormCodes

        Private Sub New()
        End Sub

#Region "GENDERCODE"
        ''' <summary>
        ''' The array is built in enum order, so an index into it equals the enum's integer value
        ''' (index 2 is "Female", which is Female = 2); New String(2) declares three elements,
        ''' indexes 0 to 2.
        ''' </summary>
        Public Shared Function GENDERCODEVALUES_GetList() As String()
            Return New String(2) {"Unknown", "Male", "Female"}
        End Function
        ''' <summary>
        ''' Accepts only the strings GENDERCODEVALUES_GetList returns; any other text, including
        ''' Nothing, throws ArgumentOutOfRangeException naming the parameter.
        ''' </summary>
        Public Shared Function GENDERCODEVALUES_GetId(ByVal description As String) As IndividualREcordSimplifiedAddDataFormData.GENDERCODEVALUES
            Select Case description
                Case "Unknown"
                    Return IndividualREcordSimplifiedAddDataFormData.GENDERCODEVALUES.Unknown
                Case "Male"
                    Return IndividualREcordSimplifiedAddDataFormData.GENDERCODEVALUES.Male
                Case "Female"
                    Return IndividualREcordSimplifiedAddDataFormData.GENDERCODEVALUES.Female
                Case Else
                    Throw New ArgumentOutOfRangeException("description")
            End Select
        End Function
        ''' <summary>
        ''' The inverse of GetId, but lenient: an undefined value such as CType(7, GENDERCODEVALUES)
        ''' returns String.Empty instead of throwing.
        ''' </summary>
        Public Shared Function GENDERCODEVALUES_GetDescription(ByVal id As IndividualREcordSimplifiedAddDataFormData.GENDERCODEVALUES) As String
            Select Case id
                Case IndividualREcordSimplifiedAddDataFormData.GENDERCODEVALUES.Unknown
                    Return "Unknown"
                Case IndividualREcordSimplifiedAddDataFormData.GENDERCODEVALUES.Male
                    Return "Male"
                Case IndividualREcordSimplifiedAddDataFormData.GENDERCODEVALUES.Female
                    Return "Female"
                Case Else
                    Return String.Empty
            End Select
        End Function
#End Region
    End Class

#End Region

#Region "Form Spec Id"
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class IndividualREcordSimplifiedAddDataForm
        ''' <summary>
        ''' Form identifier used both as the load target and as DataFormInstanceID of the data
        ''' class, so the two sides stay tied to the same spec.
        ''' </summary>
        Private Shared ReadOnly _specId As Guid = New Guid("{AA95DC8E-9D05-430D-B0BF-51C667813A6C}")

        ' Constructors ------------------------------------------------------
        Private Sub New()
        End Sub
        ' ' Properties ------------------------------------------------------
        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property

        ' Methods -----------------------------------------------------------
        Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
            ' Returned separately so a caller can hand its own request to the two-argument
            ' LoadData instead of the default one.
            Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function

        ''' <summary>
        ''' Builds the default request, then delegates, so both overloads reach the server through
        ''' the same GetFormData call.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider) As IndividualREcordSimplifiedAddDataFormData
            Dim request As DataFormLoadRequest = CreateLoadRequest(provider)
            Return LoadData(provider, request)
        End Function

        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As IndividualREcordSimplifiedAddDataFormData
            ' DataFormServices.GetFormData does the round trip and yields the result typed as this
            ' form's data class.
            Return DataFormServices.GetFormData(Of IndividualREcordSimplifiedAddDataFormData)(provider, request)
        End Function
    End Class
#End Region

#Region "Form Load/Save Class"
    ''' <summary>
    ''' Field values for one add-individual form; values come in through SetValues and leave through
    ''' BuildDataFormItemForSave, keyed by matching field names.
    ''' </summary>
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class IndividualREcordSimplifiedAddDataFormData
        Inherits AddFormData
        ' Constructors ------------------------------------------------------

        Public Sub New() ' Empty constructor necessary for serialization compatibility
        End Sub
        ''' <summary>
        ''' A missing reply, or one without a DataFormItem, leaves every property at its initializer
        ''' default instead of failing.
        ''' </summary>
        Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
            If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
                SetValues(reply.DataFormItem)
            End If
        End Sub
        ''' <summary>
        ''' SetValues returns at once on Nothing, so passing Nothing yields an object with default
        ''' values.
        ''' </summary>
        Public Sub New(ByVal dfi As DataFormItem)
            SetValues(dfi)
        End Sub
        ''' <summary>
        ''' The XML string is handed to the base class's string overload of
        ''' SetValuesFromDataFormItem rather than read here.
        ''' </summary>
        Public Sub New(ByVal dataFormItemXml As String)
            MyBase.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

        ' Properties --------------------------------------------------------
        Public Property LASTNAME() As String
        Public Property FIRSTNAME() As String
        Public Property MIDDLENAME() As String
        ''' <summary>
        ''' The code-ID properties are nullable: Nothing means unset, and SetValueIfNotNull leaves
        ''' such a field out of the saved item.
        ''' </summary>
        Public Property TITLECODEID() As Nullable(Of Guid)
        Public Property SUFFIXCODEID() As Nullable(Of Guid)
        Public Property TITLE2CODEID() As Nullable(Of Guid)
        Public Property SUFFIX2CODEID() As Nullable(Of Guid)
        Public Property NICKNAME() As String
        Public Property MAIDENNAME() As String
        ''' <summary>
        ''' Starts at Unknown (0) and is not nullable, so a save always writes a gender value.
        ''' </summary>
        Public Property GENDERCODE() As GENDERCODEVALUES = GENDERCODEVALUES.Unknown
        ''' <summary>
        ''' Starts from a converted storage string, so BuildDataFormItemForSave always has a
        ''' FuzzyDate to call ToStorageString on.
        ''' </summary>
        Public Property BIRTHDATE() As FuzzyDate = CType("00000000", FuzzyDate)
        ''' <summary>
        ''' Both skip flags start as False rather than Nothing, so unless set to Nothing they are
        ''' written on every save.
        ''' </summary>
        Public Property SKIP_ADDING_SECURITYGROUPS() As Nullable(Of Boolean) = False
        Public Property SKIP_ADDING_SITES() As Nullable(Of Boolean) = False
        Public Property INFOSOURCECODEID() As Nullable(Of Guid)

        ''' <summary>
        ''' Reports the spec GUID of IndividualREcordSimplifiedAddDataForm, which ties this data
        ''' class to that form.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
            Get
                Return IndividualREcordSimplifiedAddDataForm.SpecId
            End Get
        End Property

        Public Overrides Function ToDataFormItem() As DataFormItem
            Return BuildDataFormItemForSave()
        End Function

        ''' <summary>
        ''' SetValues reads this field as a Byte before casting, so only values 0 to 255 can arrive
        ''' by that path.
        ''' </summary>
        Public Enum GENDERCODEVALUES As Integer    'often used for Codes, SystemRecords, and GlobalLists
            Unknown = 0
            Male = 1
            Female = 2
        End Enum

        ' Methods -----------------------------------------------------------
        Friend Sub SetValues(ByVal dfi As DataFormItem)
            ' Returning on Nothing lets each caller pass a possibly missing item without its own
            ' check.
            If dfi Is Nothing Then
                Return
            End If
            Dim BoolValue As Boolean
            Dim ByteValue As Byte
            Dim ofscalar As Object = Nothing
            Dim dfv As DataFormFieldValue = Nothing
            Dim StringValue As String = Nothing
            Dim GuidValue As Guid
            ' Each temporary is reset before its lookup so nothing carries over from the previous
            ' field; a field is assigned only when the lookup succeeds, so absent fields keep
            ' their current values.
            StringValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("LASTNAME", StringValue) Then
                Me.LASTNAME = CType(StringValue, String)
            End If
            StringValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("FIRSTNAME", StringValue) Then
                Me.FIRSTNAME = CType(StringValue, String)
            End If
            StringValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("MIDDLENAME", StringValue) Then
                Me.MIDDLENAME = CType(StringValue, String)
            End If
            ' A successful lookup that yields Guid.Empty stores Guid.Empty, not Nothing, so that
            ' field will still be written on save.
            GuidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("TITLECODEID", GuidValue) Then
                Me.TITLECODEID = GuidValue
            End If
            GuidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("SUFFIXCODEID", GuidValue) Then
                Me.SUFFIXCODEID = GuidValue
            End If
            GuidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("TITLE2CODEID", GuidValue) Then
                Me.TITLE2CODEID = GuidValue
            End If
            GuidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("SUFFIX2CODEID", GuidValue) Then
                Me.SUFFIX2CODEID = GuidValue
            End If
            StringValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("NICKNAME", StringValue) Then
                Me.NICKNAME = CType(StringValue, String)
            End If
            StringValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("MAIDENNAME", StringValue) Then
                Me.MAIDENNAME = CType(StringValue, String)
            End If
            ByteValue = 0
            ' Gender arrives as a byte and is cast with no range check: a 2 becomes Female, while
            ' a 9 becomes an undefined value that GENDERCODEVALUES_GetDescription maps to
            ' String.Empty.
            If dfi.TryGetValueForPropertyAssignment("GENDERCODE", ByteValue) Then
                Me.GENDERCODE = CType(ByteValue, GENDERCODEVALUES)
            End If

            ofscalar = Nothing
            dfv = Nothing
            ' BIRTHDATE uses the raw TryGetValue because its value may be a storage string or a
            ' FuzzyDate; Nothing and DBNull leave the current date untouched.
            If dfi.TryGetValue("BIRTHDATE", dfv) Then
                If dfv IsNot Nothing Then
                    ofscalar = dfv.Value
                    If ofscalar IsNot Nothing AndAlso ofscalar IsNot DBNull.Value Then
                        If TypeOf ofscalar Is String Then
                            ' The string form is parsed by
                            ' DataListUtility.DataListStringValueToFuzzyDate; any other type is
                            ' cast straight to FuzzyDate.
                            Me.BIRTHDATE = CType(DataListUtility.DataListStringValueToFuzzyDate(CType(ofscalar, String)), FuzzyDate)
                        Else
                            Me.BIRTHDATE = CType(ofscalar, FuzzyDate)
                        End If
                    End If
                End If
            End If
            BoolValue = False
            ' A present field turns the nullable flag into a definite True or False.
            If dfi.TryGetValueForPropertyAssignment("SKIP_ADDING_SECURITYGROUPS", BoolValue) Then
                Me.SKIP_ADDING_SECURITYGROUPS = CType(BoolValue, Boolean)
            End If
            BoolValue = False
            If dfi.TryGetValueForPropertyAssignment("SKIP_ADDING_SITES", BoolValue) Then
                Me.SKIP_ADDING_SITES = CType(BoolValue, Boolean)
            End If
            GuidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("INFOSOURCECODEID", GuidValue) Then
                Me.INFOSOURCECODEID = GuidValue
            End If
        End Sub
        ''' <summary>
        ''' Writes every property under the name SetValues reads, so feeding this item back into
        ''' SetValues restores the same values; SetValueIfNotNull leaves out Nothing strings and
        ''' unset nullable values.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As DataFormItem
            Dim odfi As New DataFormItem
            Dim ofscalar As Object = Nothing
            ofscalar = Me.LASTNAME
            odfi.SetValueIfNotNull("LASTNAME", ofscalar)
            ofscalar = Me.FIRSTNAME
            odfi.SetValueIfNotNull("FIRSTNAME", ofscalar)
            ofscalar = Me.MIDDLENAME
            odfi.SetValueIfNotNull("MIDDLENAME", ofscalar)
            ofscalar = Me.TITLECODEID
            odfi.SetValueIfNotNull("TITLECODEID", ofscalar)
            ofscalar = Me.SUFFIXCODEID
            odfi.SetValueIfNotNull("SUFFIXCODEID", ofscalar)
            ofscalar = Me.TITLE2CODEID
            odfi.SetValueIfNotNull("TITLE2CODEID", ofscalar)
            ofscalar = Me.SUFFIX2CODEID
            odfi.SetValueIfNotNull("SUFFIX2CODEID", ofscalar)
            ofscalar = Me.NICKNAME
            odfi.SetValueIfNotNull("NICKNAME", ofscalar)
            ofscalar = Me.MAIDENNAME
            odfi.SetValueIfNotNull("MAIDENNAME", ofscalar)
            ofscalar = Me.GENDERCODE
            odfi.SetValueIfNotNull("GENDERCODE", ofscalar)
            ' The date is sent as its storage string, which SetValues can read back through its
            ' String branch.
            ofscalar = Me.BIRTHDATE.ToStorageString
            odfi.SetValueIfNotNull("BIRTHDATE", ofscalar)
            ofscalar = Me.SKIP_ADDING_SECURITYGROUPS
            odfi.SetValueIfNotNull("SKIP_ADDING_SECURITYGROUPS", ofscalar)
            ofscalar = Me.SKIP_ADDING_SITES
            odfi.SetValueIfNotNull("SKIP_ADDING_SITES", ofscalar)
            ofscalar = Me.INFOSOURCECODEID
            odfi.SetValueIfNotNull("INFOSOURCECODEID", ofscalar)
            Return odfi
        End Function

        ''' <summary>
        ''' Sends base-class loads through the same SetValues logic the constructors use.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
            SetValues(dataFormItem)
        End Sub

    End Class
#End Region

#Region "Individual Simplified Add DataForm Codes"
    ''' <summary>
    ''' Same gender lookup as IndividualREcordSimplifiedAddDataFormCodes, but typed against
    ''' IndividualSimplifiedAddDataFormData's enum; the two string lists must be changed together to
    ''' stay matched.
    ''' </summary>
    Public NotInheritable Class IndividualSimplifiedAddDataFormCodes

        Private Sub New()
        End Sub

#Region "GENDERCODE"
        Public Shared Function GENDERCODEVALUES_GetList() As String()
            Return New String(2) {"Unknown", "Male", "Female"}
        End Function
        ''' <summary>
        ''' Any string outside GENDERCODEVALUES_GetList, including Nothing, throws
        ''' ArgumentOutOfRangeException.
        ''' </summary>
        Public Shared Function GENDERCODEVALUES_GetId(ByVal description As String) As IndividualSimplifiedAddDataFormData.GENDERCODEVALUES
            Select Case description
                Case "Unknown"
                    Return IndividualSimplifiedAddDataFormData.GENDERCODEVALUES.Unknown
                Case "Male"
                    Return IndividualSimplifiedAddDataFormData.GENDERCODEVALUES.Male
                Case "Female"
                    Return IndividualSimplifiedAddDataFormData.GENDERCODEVALUES.Female
                Case Else
                    Throw New ArgumentOutOfRangeException("description")
            End Select
        End Function
        ''' <summary>
        ''' Undefined enum values return String.Empty rather than throwing, as in the first codes
        ''' class.
        ''' </summary>
        Public Shared Function GENDERCODEVALUES_GetDescription(ByVal id As IndividualSimplifiedAddDataFormData.GENDERCODEVALUES) As String
            Select Case id
                Case IndividualSimplifiedAddDataFormData.GENDERCODEVALUES.Unknown
                    Return "Unknown"
                Case IndividualSimplifiedAddDataFormData.GENDERCODEVALUES.Male
                    Return "Male"
                Case IndividualSimplifiedAddDataFormData.GENDERCODEVALUES.Female
                    Return "Female"
                Case Else
                    Return String.Empty
            End Select
        End Function
#End Region
    End Class
#End Region

#Region "Individual Simplified Add Form Spec Id"
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class IndividualSimplifiedAddDataForm
        ''' <summary>
        ''' A different GUID from the first spec class, so requests built here target a separate
        ''' form.
        ''' </summary>
        Private Shared ReadOnly _specId As Guid = New Guid("{57A16A4A-8E29-45d2-8DF7-7FE74CE5511B}")

        ' Constructors ------------------------------------------------------
        Private Sub New()
        End Sub
        ' ' Properties ------------------------------------------------------
        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property

        ' Methods -----------------------------------------------------------
        Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
            Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function

        ''' <summary>
        ''' Follows the first spec class: build the default request, then load through the typed
        ''' GetFormData call.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider) As IndividualSimplifiedAddDataFormData
            Dim request As DataFormLoadRequest = CreateLoadRequest(provider)
            Return LoadData(provider, request)
        End Function

        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As IndividualSimplifiedAddDataFormData
            Return DataFormServices.GetFormData(Of IndividualSimplifiedAddDataFormData)(provider, request)
        End Function
    End Class
#End Region
End Namespace
