' Loads one record of a fixed data form from the web service and maps the reply onto typed
' properties. The static loader class builds a load request keyed by its spec GUID, puts the
' record ID on it and hands the typed load to DataFormServices.GetFormData. The data class fills
' its fields from a DataFormItem through SetValues. The RESPONSES repeater becomes an array of
' nested RESPONSES_DATAITEM objects, each filled by its own SetValues, and
' BuildDataFormItemForSave turns an item back into a DataFormItem. The data class's
' DataFormInstanceID returns the loader's SpecId, so both classes refer to one form definition.
Option Strict Off
Option Explicit On

Imports Eltelix.DorveTec.WebApi.Client
Imports Eltelix.DorveTec.XmlTypes.DataListFilter
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.WebAPI

Namespace ViewForms.InviteeHistory

'''<summary> 
'''Represents the ViewForm which loads data for records from the Correspondence Preview Event Invitation View Form2 view form.
'''</summary> 
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
Public NotInheritable Class CorrespondencePreviewEventInvitationViewForm2
 ''' <summary>
 ''' The private constructor keeps the class from being instantiated, so callers use only its shared
 ''' members.
 ''' </summary>
 Private Sub New()
 End Sub

    ''' <summary> 
    ''' The form ID associated with the Correspondence Preview Event Invitation View Form2 view form.
    ''' </summary> 
    Public Shared ReadOnly Property SpecId() As Guid
        Get
            Return _specId
        End Get
    End Property
    ''' <summary>
    ''' The same value comes back from the data class's DataFormInstanceID, so changing it here
    ''' changes which form both classes name.
    ''' </summary>
    Private Shared ReadOnly _specId As New Guid("908a9507-c37a-4fd6-a974-d54cdd4fd72b")

    ''' <summary> 
    ''' Constructs a new DataFormLoadRequest instance that can be used to load data using the Correspondence Preview Event Invitation View Form2 view form.
    ''' </summary> 
    Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
        ' The returned request has no RecordID yet, so a caller using the request overload of
        ' LoadData must set RecordID before loading.
        Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
    End Function

    ''' <summary> 
    ''' Loads data for a record using the Correspondence Preview Event Invitation View Form2 view form.
    ''' </summary> 
    ''' <param name="recordId">Record ID for which to load the data.</param>
    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As CorrespondencePreviewEventInvitationViewForm2Data
        ' Validation runs before a request exists, so a rejected ID stops the load before any
        ' service call is made.
        DataFormServices.ValidateRecordId(recordId)
        Dim request As DataFormLoadRequest = CreateRequest(provider)
        request.RecordID = recordId
        ' Delegating to the request overload gives both entry points one load path, so a change
        ' there covers both.
        Return LoadData(provider, request)
    End Function

    ''' <summary> 
    ''' Loads data for a record using the Correspondence Preview Event Invitation View Form2 view form.
    ''' </summary> 
    ''' <param name="request">DataFormLoadRequest object with the RecordID property set to the appropriate value for the record to load.</param>
    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As CorrespondencePreviewEventInvitationViewForm2Data
        ' The type argument fixes the class GetFormData returns, so this overload always yields
        ' the data class of this file.
        Return DataFormServices.GetFormData(Of CorrespondencePreviewEventInvitationViewForm2Data)(provider, request)
    End Function
End Class

'''<summary> 
'''Represents the data for records from the Correspondence Preview Event Invitation View Form2 view form.
'''</summary> 
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
Public NotInheritable Class CorrespondencePreviewEventInvitationViewForm2Data
    Inherits ViewFormData

    ''' <summary> 
    ''' Creates a new CorrespondencePreviewEventInvitationViewForm2Data object.
    ''' </summary> 
    Public Sub New()
    End Sub

 
    ''' <summary> 
    ''' Creates a CorrespondencePreviewEventInvitationViewForm2Data object based on the specified DataFormLoadReply.
    ''' </summary> 
    Public Sub New(ByVal reply As DataFormLoadReply)
      ' A missing reply or a reply without an item leaves every property at its default (Nothing)
      ' instead of raising an error.
      If reply Is Nothing OrElse reply.DataFormItem Is Nothing Then Return
      SetValues(reply.DataFormItem)
    End Sub

    ''' <summary> 
    ''' Creates an CorrespondencePreviewEventInvitationViewForm2Data based on the specified DataFormItem XML.
    ''' </summary> 
    Public Sub New(ByVal dataFormItemXml As String)
      SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

    ''' <summary> 
    ''' Gets the data form instance id associated with this FormData. 
    ''' </summary> 
    ''' <returns>DataFormInstanceID associated with this FormData</returns> 
    Public Overrides ReadOnly Property DataFormInstanceID As System.Guid
        Get
            ' This ties the data object to its loader's form ID, so the two stay in step.
            Return CorrespondencePreviewEventInvitationViewForm2.SpecId
        End Get
    End Property

    ''' <summary>
    ''' Each field is looked up on its own, and a property is assigned only when its lookup
    ''' succeeds, so calling this on a filled object overwrites only the fields present in dfi and
    ''' keeps the rest.
    ''' </summary>
    Friend Sub SetValues(ByVal dfi As DataFormItem)
        Dim tmpValue As Object = Nothing
		Dim dataFormFieldValue As DataFormFieldValue = Nothing
		Dim strValue As String = Nothing
        Dim replyValue As System.Nullable(Of Global.System.DateTime) = Nothing
        
        ' An absent DATESENT leaves the property unchanged.
        If dfi.TryGetValueForPropertyAssignment("DATESENT", replyValue) Then
            Me.DATESENT = replyValue
        End If
        ' Clearing strValue before each lookup keeps the text of the previous field from carrying
        ' into the next.
        strValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("CORRESPONDENCETYPE", strValue) Then
            Me.CORRESPONDENCETYPE = strValue
        End If
        strValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("DETAILS", strValue) Then
            Me.DETAILS = strValue
        End If
        strValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("CATEGORY", strValue) Then
            Me.CATEGORY = strValue
        End If
        strValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("ADDEDBY", strValue) Then
            Me.ADDEDBY = strValue
        End If
        strValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("COMMENT", strValue) Then
            Me.COMMENT = strValue
        End If
        ' RESPONSES is a repeater, so it is read as a raw field value and skipped when that value
        ' is Nothing or DBNull, leaving RESPONSES unchanged.
        tmpValue = Nothing
		dataFormFieldValue = Nothing
        If dfi.TryGetValue("RESPONSES", dataFormFieldValue) Then
            If (dataFormFieldValue IsNot Nothing) Then
                tmpValue = dataFormFieldValue.Value
                If ((tmpValue IsNot Nothing) _
                            AndAlso (tmpValue IsNot System.DBNull.Value)) Then
                    ' Items is resolved at run time because Option Strict is Off, so a value
                    ' without an Items member fails here at run time, not at compile time.
                    tmpValue = tmpValue.Items
                     If (tmpValue IsNot Nothing) Then
                        Dim repeaterList As System.Collections.Generic.List(Of RESPONSES_DATAITEM) = New System.Collections.Generic.List(Of RESPONSES_DATAITEM)()
                        Dim repeaterRecord As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                        Dim repeaterWrapper As RESPONSES_DATAITEM
                        ' Each entry is cast to DataFormItem and wrapped in order. Two records in
                        ' Items give an array of two wrappers in the same order, and an empty
                        ' Items gives an empty array, not Nothing.
                        For Each repeaterRecord In CType(tmpValue, System.Collections.IEnumerable)
                            repeaterWrapper = New RESPONSES_DATAITEM
                            repeaterWrapper.SetValues(repeaterRecord)
                            repeaterList.Add(repeaterWrapper)
                        Next
                        ' The new array replaces any earlier RESPONSES as a whole, and no old rows
                        ' are merged in.
                        tmpValue = repeaterList.ToArray
                        Me.RESPONSES = CType(tmpValue, RESPONSES_DATAITEM())
                    End If
                End If
            End If
        End If
        ' SITE is read after the repeater, but no lookup depends on another, so the order of these
        ' blocks can change freely.
        strValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("SITE", strValue) Then
            Me.SITE = strValue
        End If
    End Sub

    ''' <summary>
    ''' This routes the base class's fill entry point to SetValues, so both fill paths go through
    ''' the same field mapping.
    ''' </summary>
    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
       SetValues(dataFormItem)
    End Sub

    Public Property DATESENT() As Global.System.Nullable(Of Global.System.DateTime)
        Get
            Return _DATESENT
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.DateTime))
            _DATESENT = value
        End Set
    End Property
    Private _DATESENT As Global.System.Nullable(Of Global.System.DateTime)

    Public Property CORRESPONDENCETYPE() As String
        Get
            Return _CORRESPONDENCETYPE
        End Get
        Set(ByVal value As String)
            _CORRESPONDENCETYPE = value
        End Set
    End Property
    Private _CORRESPONDENCETYPE As String

    Public Property DETAILS() As String
        Get
            Return _DETAILS
        End Get
        Set(ByVal value As String)
            _DETAILS = value
        End Set
    End Property
    Private _DETAILS As String

    Public Property CATEGORY() As String
        Get
            Return _CATEGORY
        End Get
        Set(ByVal value As String)
            _CATEGORY = value
        End Set
    End Property
    Private _CATEGORY As String

    Public Property ADDEDBY() As String
        Get
            Return _ADDEDBY
        End Get
        Set(ByVal value As String)
            _ADDEDBY = value
        End Set
    End Property
    Private _ADDEDBY As String

    Public Property COMMENT() As String
        Get
            Return _COMMENT
        End Get
        Set(ByVal value As String)
            _COMMENT = value
        End Set
    End Property
    Private _COMMENT As String

    ''' <summary>
    ''' RESPONSES is a public field, not a property, so it holds Nothing until a reply brings a
    ''' non-null RESPONSES value.
    ''' </summary>
    Public RESPONSES As RESPONSES_DATAITEM()

    ''' <summary>
    ''' Holds one row of the RESPONSES repeater. SetValues reads a row from a DataFormItem, and
    ''' BuildDataFormItemForSave writes it back under the same keys.
    ''' </summary>
    Public NotInheritable Class RESPONSES_DATAITEM

        ''' <summary>
        ''' DATE is bracketed because it is a reserved word in Visual Basic, and the field key it
        ''' maps to is still the plain "DATE".
        ''' </summary>
        Public Property [DATE]() As Global.System.Nullable(Of Global.System.DateTime)
            Get
                Return _DATE
            End Get
            Set(ByVal value As Global.System.Nullable(Of Global.System.DateTime))
                _DATE = value
            End Set
        End Property
        Private _DATE As Global.System.Nullable(Of Global.System.DateTime)

        Public Property RESPONSECATEGORY() As String
            Get
                Return _RESPONSECATEGORY
            End Get
            Set(ByVal value As String)
                _RESPONSECATEGORY = value
            End Set
        End Property
        Private _RESPONSECATEGORY As String

        Public Property RESPONSEID() As String
            Get
                Return _RESPONSEID
            End Get
            Set(ByVal value As String)
                _RESPONSEID = value
            End Set
        End Property
        Private _RESPONSEID As String

        ''' <summary>
        ''' This follows the outer SetValues pattern: each key is read on its own, and a property
        ''' changes only when its key yields a usable value.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As DataFormItem)
            Dim tmpValue As Object = Nothing
		    Dim dataFormFieldValue As DataFormFieldValue = Nothing
            Dim replyValue As System.Nullable(Of Global.System.DateTime) = Nothing
        
            If dfi.TryGetValueForPropertyAssignment("DATE", replyValue) Then
                Me.[DATE] = replyValue
            End If
            tmpValue = Nothing
			dataFormFieldValue = Nothing
            ' A string value is taken as it is, and anything else is converted with CStr, so an
            ' integer 3 becomes "3". Nothing and DBNull leave RESPONSECATEGORY unchanged.
            If dfi.TryGetValue("RESPONSECATEGORY", dataFormFieldValue) Then
                If (dataFormFieldValue IsNot Nothing) Then
                    tmpValue = dataFormFieldValue.Value
                    If ((tmpValue IsNot Nothing) _
                                AndAlso (tmpValue IsNot System.DBNull.Value)) Then
                        If (TypeOf tmpValue Is String) Then
                            Me.RESPONSECATEGORY = CType(tmpValue,String)
                        Else
                            Me.RESPONSECATEGORY = CStr(tmpValue)
                        End If
                    End If
                End If
            End If
            tmpValue = Nothing
			dataFormFieldValue = Nothing
            ' RESPONSEID uses the same string-or-CStr rule as RESPONSECATEGORY, so it ends up as
            ' text even when the reply carries a number.
            If dfi.TryGetValue("RESPONSEID", dataFormFieldValue) Then
                If (dataFormFieldValue IsNot Nothing) Then
                    tmpValue = dataFormFieldValue.Value
                    If ((tmpValue IsNot Nothing) _
                                AndAlso (tmpValue IsNot System.DBNull.Value)) Then
                        If (TypeOf tmpValue Is String) Then
                            Me.RESPONSEID = CType(tmpValue,String)
                        Else
                            Me.RESPONSEID = CStr(tmpValue)
                        End If
                    End If
                End If
            End If
        End Sub

        ''' <summary>
        ''' This builds a fresh DataFormItem from the current properties, using the same keys that
        ''' SetValues reads, so a row read in and written out keeps its field names.
        ''' </summary>
        Friend Function BuildDataFormItemForSave() As DataFormItem
            Dim dataFormItem As New DataFormItem
		    ' A Nullable DATE with no value becomes Nothing when assigned to an Object, and that
		    ' Nothing is what SetValueIfNotNull receives for an unset date.
		    Dim ___setValue As Object = Nothing
		    '; DATE
		    ___setValue = Me.[DATE]
		    dataFormItem.SetValueIfNotNull("DATE", ___setValue)
		    '; RESPONSECATEGORY
		    ___setValue = Me.RESPONSECATEGORY
		    dataFormItem.SetValueIfNotNull("RESPONSECATEGORY", ___setValue)
		    '; RESPONSEID
		    ___setValue = Me.RESPONSEID
		    dataFormItem.SetValueIfNotNull("RESPONSEID", ___setValue)
		    Return dataFormItem
        End Function

    End Class


    ''' <summary>
    ''' SITE is mapped by SetValues from the "SITE" key with the shared string-lookup pattern, and
    ''' is left unchanged when that key is absent.
    ''' </summary>
    Public Property SITE() As String
        Get
            Return _SITE
        End Get
        Set(ByVal value As String)
            _SITE = value
        End Set
    End Property
    Private _SITE As String


End Class
End Namespace
