' Holds the organization information edit form's field values and converts them to and from the
' DataFormItem name/value shape the service uses. Values arrive through the constructors or
' SetValuesFromDataFormItem, and all of these funnel into SetValues. ToDataFormItem goes the other
' way through BuildDataFormItemForSave, keyed by the same upper-case field names.
' DataFormInstanceID reads the spec identifier from OrganizationInformationEditDataForm, so the
' two classes must agree on it.
#If Not SILVERLIGHT Then
Imports Microsoft.VisualBasic
Imports System
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports ProviderService = Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace EditForms.OrganizationInformation


<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb","2010.7.1.0")> _
Public NotInheritable Class OrganizationInformationEditDataFormData
    Inherits EditFormData


    ''' <summary>
    ''' Backing fields for the public properties. Each starts as Nothing and stays so unless
    ''' SetValues finds the field or a caller sets the property.
    ''' </summary>
    Private _NAME as String
    Private _ADDRESSBLOCK as String
    Private _CITY as String
    ''' <summary>
    ''' Nullable so that "no state" can be kept apart from a real identifier; with no value it boxes
    ''' to Nothing on save.
    ''' </summary>
    Private _STATEID as Nullable(Of Guid)
    Private _POSTCODE as String
    Private _PHONENUMBER as String
    Private _WEBADDRESS as String
    Private _EIN as String

    ''' <summary>
    ''' Passes a Nothing record ID, for a form with no existing record. The DirectCast makes Nothing
    ''' pick the string overload of the base constructor.
    ''' </summary>
    Public Sub New ()
        MyBase.New(DirectCast(Nothing, String))
    End Sub


    ''' <summary>
    ''' request.RecordID is read before reply is checked, so request must not be Nothing. A Nothing
    ''' reply, or one without a DataFormItem, keeps the record ID and leaves every field unset.
    ''' </summary>
    Friend Sub New(ByVal reply As ProviderService.DataFormLoadReply, request As ProviderService.DataFormLoadRequest)

        MyBase.New(request.RecordID)

        If (reply IsNot Nothing) AndAlso (reply.DataFormItem IsNot Nothing) Then
            SetValues(reply.DataFormItem)
        End If

    End Sub

    ''' <summary>
    ''' A Nothing item is tolerated and simply leaves all fields unset.
    ''' </summary>
    Public Sub New(ByVal dfi As DataFormItem)
        MyBase.New()

        If dfi IsNot Nothing Then
            SetValues(dfi)
        End If

    End Sub

    ''' <summary>
    ''' The string goes to the SetValuesFromDataFormItem overload that takes XML text, which this
    ''' class inherits from EditFormData rather than declares.
    ''' </summary>
    Public Sub New(dataFormItemXml As String)
        SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

	' This section contains the public properties of the data form.
	#Region "Public Properties"


	''' <MethodComments>
	''' <CommentGroup>
	''' <HighLevelModule>App Framework</HighLevelModule>
	''' <Comment>Name</Comment>
	''' <Returns>String</Returns>
	''' </CommentGroup>
	''' </MethodComments>
	Public Property [NAME] As String
		Get
			Return _NAME
		End Get
		Set(Value As String)
			_NAME = Value
		End Set
	End Property

	''' <MethodComments>
	''' <CommentGroup>
	''' <HighLevelModule>App Framework</HighLevelModule>
	''' <Comment>AddressBlock</Comment>
	''' <Returns>String</Returns>
	''' </CommentGroup>
	''' </MethodComments>
	Public Property [ADDRESSBLOCK] As String
		Get
			Return _ADDRESSBLOCK
		End Get
		Set(Value As String)
			_ADDRESSBLOCK = Value
		End Set
	End Property

	''' <MethodComments>
	''' <CommentGroup>
	''' <HighLevelModule>App Framework</HighLevelModule>
	''' <Comment>City</Comment>
	''' <Returns>String</Returns>
	''' </CommentGroup>
	''' </MethodComments>
	Public Property [CITY] As String
		Get
			Return _CITY
		End Get
		Set(Value As String)
			_CITY = Value
		End Set
	End Property

	''' <MethodComments>
	''' <CommentGroup>
	''' <HighLevelModule>App Framework</HighLevelModule>
	''' <Comment>StateId</Comment>
	''' <Returns>Guid</Returns>
	''' </CommentGroup>
	''' </MethodComments>
	Public Property [STATEID] As Nullable(Of Guid)
		Get
			Return _STATEID
		End Get
		Set(Value As Nullable(Of Guid))
			_STATEID = Value
		End Set
	End Property

	''' <MethodComments>
	''' <CommentGroup>
	''' <HighLevelModule>App Framework</HighLevelModule>
	''' <Comment>PostCode</Comment>
	''' <Returns>String</Returns>
	''' </CommentGroup>
	''' </MethodComments>
	Public Property [POSTCODE] As String
		Get
			Return _POSTCODE
		End Get
		Set(Value As String)
			_POSTCODE = Value
		End Set
	End Property

	''' <MethodComments>
	''' <CommentGroup>
	''' <HighLevelModule>App Framework</HighLevelModule>
	''' <Comment>PhoneNumber</Comment>
	''' <Returns>String</Returns>
	''' </CommentGroup>
	''' </MethodComments>
	Public Property [PHONENUMBER] As String
		Get
			Return _PHONENUMBER
		End Get
		Set(Value As String)
			_PHONENUMBER = Value
		End Set
	End Property

	''' <MethodComments>
	''' <CommentGroup>
	''' <HighLevelModule>App Framework</HighLevelModule>
	''' <Comment>WebAddress</Comment>
	''' <Returns>String</Returns>
	''' </CommentGroup>
	''' </MethodComments>
	Public Property [WEBADDRESS] As String
		Get
			Return _WEBADDRESS
		End Get
		Set(Value As String)
			_WEBADDRESS = Value
		End Set
	End Property

	''' <MethodComments>
	''' <CommentGroup>
	''' <HighLevelModule>App Framework</HighLevelModule>
	''' <Comment>EIN</Comment>
	''' <Returns>String</Returns>
	''' </CommentGroup>
	''' </MethodComments>
	Public Property [EIN] As String
		Get
			Return _EIN
		End Get
		Set(Value As String)
			_EIN = Value
		End Set
	End Property

		#End Region

    ''' <summary>
    ''' Get the data form instance ID for this data form
    ''' </summary>
    Public Overrides ReadOnly Property DataFormInstanceID As Guid
        Get
            ' Read from the form class so the loader and this data object always name the same
            ' form.
            Return OrganizationInformationEditDataForm.SpecId
        End Get
    End Property


	'<UseDefaultImplementation>
    Public Overrides Function ToDataFormItem() As DataFormItem

        ' Saving and loading use the same field names, so a field renamed in one place must be
        ' renamed in the other.
        Return BuildDataFormItemForSave()
    End Function

    ''' <summary>
    ''' Copies each field found in dfi into its property. A field the lookup does not report leaves
    ''' the property as it was, so calling this on a filled object merges rather than replaces.
    ''' Example: an item holding only CITY and EIN changes those two and keeps the existing NAME.
    ''' </summary>
    Friend Sub SetValues(ByVal dfi As DataFormItem)

	Dim dffvOfNAME as DataFormFieldValue = Nothing
	Dim dffvofADDRESSBLOCK as DataFormFieldValue = Nothing
	Dim dffvofCITY as DataFormFieldValue = Nothing
	Dim dffvOfSTATEID as DataFormFieldValue = Nothing
	Dim dffvofPOSTCODE as DataFormFieldValue = Nothing
	Dim dffvofPHONENUMBER as DataFormFieldValue = Nothing
	Dim dffvofWEBADDRESS as DataFormFieldValue = Nothing
	Dim dffvofEIN as DataFormFieldValue = Nothing

    Dim objResult As Object = Nothing
    Dim dffvResult As DataFormFieldValue = Nothing

	Dim strNullable as String = Nothing
	Dim dateTimeNullable as Nullable(Of DateTime) = Nothing
		Dim guidNullable as Guid = Nothing


	' Reset before each lookup so a lookup never starts from the previous field's string.
	strNullable = Nothing
	If dfi.TryGetValueForPropertyAssignment( "NAME", strNullable ) Then
		[NAME] = strNullable
	End If

	strNullable = Nothing
	If dfi.TryGetValueForPropertyAssignment( "ADDRESSBLOCK", strNullable ) Then
		[ADDRESSBLOCK] = strNullable
	End If

	strNullable = Nothing
	If dfi.TryGetValueForPropertyAssignment( "CITY", strNullable ) Then
		[CITY] = strNullable
	End If


	' STATEID is read through a plain Guid starting at Guid.Empty. On success the value is widened
	' into the Nullable(Of Guid) property.
	guidNullable = Guid.Empty
	If dfi.TryGetValueForPropertyAssignment( "STATEID", guidNullable ) Then
		[STATEID] = guidNullable
	End If

	strNullable = Nothing
	If dfi.TryGetValueForPropertyAssignment( "POSTCODE", strNullable ) Then
		[POSTCODE] = strNullable
	End If

	strNullable = Nothing
	If dfi.TryGetValueForPropertyAssignment( "PHONENUMBER", strNullable ) Then
		[PHONENUMBER] = strNullable
	End If

	strNullable = Nothing
	If dfi.TryGetValueForPropertyAssignment( "WEBADDRESS", strNullable ) Then
		[WEBADDRESS] = strNullable
	End If

	strNullable = Nothing
	If dfi.TryGetValueForPropertyAssignment( "EIN", strNullable ) Then
		[EIN] = strNullable
	End If

End Sub

    ''' <summary>
    ''' Builds a new item from the current properties. Boxing each value into Object lets one
    ''' SetValueIfNotNull call serve both the strings and the Nullable(Of Guid).
    ''' </summary>
    Private Function BuildDataFormItemForSave() As DataFormItem

        Dim result As new DataFormItem()
        Dim resultObj as Object = Nothing

	resultObj = [NAME]
	result.SetValueIfNotNull("NAME", resultObj)


	resultObj = [ADDRESSBLOCK]
	result.SetValueIfNotNull("ADDRESSBLOCK", resultObj)


	resultObj = [CITY]
	result.SetValueIfNotNull("CITY", resultObj)


	' Example: when STATEID holds no value, boxing gives Nothing here rather than a boxed empty
	' Guid.
	resultObj = [STATEID]
	result.SetValueIfNotNull("STATEID", resultObj)

	resultObj = [POSTCODE]
	result.SetValueIfNotNull("POSTCODE", resultObj)

	resultObj = [PHONENUMBER]
	result.SetValueIfNotNull("PHONENUMBER", resultObj)

	resultObj = [WEBADDRESS]
	result.SetValueIfNotNull("WEBADDRESS", resultObj)

	resultObj = [EIN]
	result.SetValueIfNotNull("EIN", resultObj)

        Return result

    End Function

  	''' <MethodComments>
    '''	<CommentGroup>
    '''		<HighLevelModule>App Framework</HighLevelModule>
    ''' <Comment>Sets the form data values from the form returned by the server.</Comment>
    '''	</CommentGroup>
    ''' </MethodComments>
    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)

		' Overrides the framework hook so values the framework supplies go through the same
		' SetValues as the constructors.
		SetValues(dataFormItem)

	End Sub

End Class
End Namespace
#End If
