' Holds an edit form's currency and date display settings and moves them between a typed object
' and the name-keyed DataFormItem used by the web API. BusinessProcessExportFormatEditForm builds
' a load request tied to SpecId and returns the typed data that DataFormServices.GetFormData
' produces for it. BusinessProcessExportFormatEditFormData keeps one field per setting, reads them
' by key name in SetValues and writes them back under the same names in BuildDataFormItemForSave,
' which ToDataFormItem exposes. The four enums pair with the Codes class, which maps each member
' to and from a display string so a list of choices can be shown and the picked text turned back
' into a value.
Option Strict On
Option Explicit On

Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI



Namespace EditForms.BusinessProcess

''' <summary>
''' Shared helpers only; the private constructor blocks instances. For each of the four enums there
''' is a GetList, GetId and GetDescription trio, and all three must use the same strings, or a
''' description taken from GetList will not round-trip through GetId.
''' </summary>
Public NotInheritable Class BusinessProcessExportFormatEditFormCodes

    Private Sub New()
    End Sub

    ''' <summary>
    ''' Array position equals the enum's numeric value: index 2, "Display symbol", maps through
    ''' GetId to Display_Symbol = 2. Adding or reordering an entry needs the same change in the
    ''' enum, GetId and GetDescription.
    ''' </summary>
    Shared Function CURRENCYSYMBOLDISPLAYSETTINGCODEVALUES_GetList() As String()
        Dim lists(3) As String
        lists(0) = "Use currency setting"
        lists(1) = "Display ISO code"
        lists(2) = "Display symbol"
        lists(3) = "Display no symbol"
        Return lists
    End Function

    ''' <summary>
    ''' Turns a display string back into its enum member. Any text not in the list, including
    ''' Nothing (which VB compares as an empty string), reaches Case Else and throws
    ''' ArgumentOutOfRangeException naming the description parameter.
    ''' </summary>
    Shared Function CURRENCYSYMBOLDISPLAYSETTINGCODEVALUES_GetId(ByVal description As String) As BusinessProcessExportFormatEditFormData.CURRENCYSYMBOLDISPLAYSETTINGCODEVALUES
        Select Case description
            Case "Use currency setting"
                Return BusinessProcessExportFormatEditFormData.CURRENCYSYMBOLDISPLAYSETTINGCODEVALUES.Use_Currency_Setting
            Case "Display ISO code"
                Return BusinessProcessExportFormatEditFormData.CURRENCYSYMBOLDISPLAYSETTINGCODEVALUES.Display_ISO_Code
            Case "Display symbol"
                Return BusinessProcessExportFormatEditFormData.CURRENCYSYMBOLDISPLAYSETTINGCODEVALUES.Display_Symbol
            Case "Display no symbol"
                Return BusinessProcessExportFormatEditFormData.CURRENCYSYMBOLDISPLAYSETTINGCODEVALUES.Display_No_Symbol
            Case Else
                Throw New ArgumentOutOfRangeException("description")
        End Select
    End Function

    ''' <summary>
    ''' Reverse of GetId. An enum value outside the four defined members, such as one cast from 9,
    ''' gives String.Empty rather than an exception.
    ''' </summary>
    Shared Function CURRENCYSYMBOLDISPLAYSETTINGCODEVALUES_GetDescription(ByVal id As BusinessProcessExportFormatEditFormData.CURRENCYSYMBOLDISPLAYSETTINGCODEVALUES) As String
        Select Case id
            Case BusinessProcessExportFormatEditFormData.CURRENCYSYMBOLDISPLAYSETTINGCODEVALUES.Use_Currency_Setting
                Return "Use currency setting"
            Case BusinessProcessExportFormatEditFormData.CURRENCYSYMBOLDISPLAYSETTINGCODEVALUES.Display_ISO_Code
                Return "Display ISO code"
            Case BusinessProcessExportFormatEditFormData.CURRENCYSYMBOLDISPLAYSETTINGCODEVALUES.Display_Symbol
                Return "Display symbol"
            Case BusinessProcessExportFormatEditFormData.CURRENCYSYMBOLDISPLAYSETTINGCODEVALUES.Display_No_Symbol
                Return "Display no symbol"
            Case Else
                Return String.Empty
        End Select
    End Function

    ''' <summary>
    ''' Same four-entry pattern as the symbol list; "Display no symbol" also appears there, but each
    ''' GetId call resolves it to the member of its own enum.
    ''' </summary>
    Shared Function CURRENCYGROUPSEPARATORDISPLAYSETTINGCODEVALUES_GetList() As String()
        Dim lists(3) As String
        lists(0) = "Use system setting"
        lists(1) = "Display space"
        lists(2) = "Display custom symbol"
        lists(3) = "Display no symbol"
        Return lists
    End Function

    ''' <summary>
    ''' Unknown descriptions throw ArgumentOutOfRangeException, as in the other GetId methods.
    ''' </summary>
    Shared Function CURRENCYGROUPSEPARATORDISPLAYSETTINGCODEVALUES_GetId(ByVal description As String) As BusinessProcessExportFormatEditFormData.CURRENCYGROUPSEPARATORDISPLAYSETTINGCODEVALUES
        Select Case description
            Case "Use system setting"
                Return BusinessProcessExportFormatEditFormData.CURRENCYGROUPSEPARATORDISPLAYSETTINGCODEVALUES.Use_System_Setting
            Case "Display space"
                Return BusinessProcessExportFormatEditFormData.CURRENCYGROUPSEPARATORDISPLAYSETTINGCODEVALUES.Display_Space
            Case "Display custom symbol"
                Return BusinessProcessExportFormatEditFormData.CURRENCYGROUPSEPARATORDISPLAYSETTINGCODEVALUES.Display_Custom_Symbol
            Case "Display no symbol"
                Return BusinessProcessExportFormatEditFormData.CURRENCYGROUPSEPARATORDISPLAYSETTINGCODEVALUES.Display_No_Symbol
            Case Else
                Throw New ArgumentOutOfRangeException("description")
        End Select
    End Function

    Shared Function CURRENCYGROUPSEPARATORDISPLAYSETTINGCODEVALUES_GetDescription(ByVal id As BusinessProcessExportFormatEditFormData.CURRENCYGROUPSEPARATORDISPLAYSETTINGCODEVALUES) As String
        Select Case id
            Case BusinessProcessExportFormatEditFormData.CURRENCYGROUPSEPARATORDISPLAYSETTINGCODEVALUES.Use_System_Setting
                Return "Use system setting"
            Case BusinessProcessExportFormatEditFormData.CURRENCYGROUPSEPARATORDISPLAYSETTINGCODEVALUES.Display_Space
                Return "Display space"
            Case BusinessProcessExportFormatEditFormData.CURRENCYGROUPSEPARATORDISPLAYSETTINGCODEVALUES.Display_Custom_Symbol
                Return "Display custom symbol"
            Case BusinessProcessExportFormatEditFormData.CURRENCYGROUPSEPARATORDISPLAYSETTINGCODEVALUES.Display_No_Symbol
                Return "Display no symbol"
            Case Else
                Return String.Empty
        End Select
    End Function

    ''' <summary>
    ''' Only three choices here, so index 2 is the last one and a "Display no symbol" option does
    ''' not exist for the decimal separator.
    ''' </summary>
    Shared Function CURRENCYDECIMALSEPARATORDISPLAYSETTINGCODEVALUES_GetList() As String()
        Dim lists(2) As String
        lists(0) = "Use system setting"
        lists(1) = "Display space"
        lists(2) = "Display custom symbol"
        Return lists
    End Function

    ''' <summary>
    ''' "Display no symbol" is not accepted here and falls into Case Else, throwing, even though the
    ''' group separator accepts it.
    ''' </summary>
    Shared Function CURRENCYDECIMALSEPARATORDISPLAYSETTINGCODEVALUES_GetId(ByVal description As String) As BusinessProcessExportFormatEditFormData.CURRENCYDECIMALSEPARATORDISPLAYSETTINGCODEVALUES
        Select Case description
            Case "Use system setting"
                Return BusinessProcessExportFormatEditFormData.CURRENCYDECIMALSEPARATORDISPLAYSETTINGCODEVALUES.Use_System_Setting
            Case "Display space"
                Return BusinessProcessExportFormatEditFormData.CURRENCYDECIMALSEPARATORDISPLAYSETTINGCODEVALUES.Display_Space
            Case "Display custom symbol"
                Return BusinessProcessExportFormatEditFormData.CURRENCYDECIMALSEPARATORDISPLAYSETTINGCODEVALUES.Display_Custom_Symbol
            Case Else
                Throw New ArgumentOutOfRangeException("description")
        End Select
    End Function

    ''' <summary>
    ''' Values beyond Display_Custom_Symbol = 2 return String.Empty.
    ''' </summary>
    Shared Function CURRENCYDECIMALSEPARATORDISPLAYSETTINGCODEVALUES_GetDescription(ByVal id As BusinessProcessExportFormatEditFormData.CURRENCYDECIMALSEPARATORDISPLAYSETTINGCODEVALUES) As String
        Select Case id
            Case BusinessProcessExportFormatEditFormData.CURRENCYDECIMALSEPARATORDISPLAYSETTINGCODEVALUES.Use_System_Setting
                Return "Use system setting"
            Case BusinessProcessExportFormatEditFormData.CURRENCYDECIMALSEPARATORDISPLAYSETTINGCODEVALUES.Display_Space
                Return "Display space"
            Case BusinessProcessExportFormatEditFormData.CURRENCYDECIMALSEPARATORDISPLAYSETTINGCODEVALUES.Display_Custom_Symbol
                Return "Display custom symbol"
            Case Else
                Return String.Empty
        End Select
    End Function

    ''' <summary>
    ''' Two entries; index 1, "Use custom value", lines up with Use_Custom_Value = 1.
    ''' </summary>
    Shared Function CURRENCYDECIMALDIGITSDISPLAYSETTINGCODEVALUES_GetList() As String()
        Dim lists(1) As String
        lists(0) = "Use currency setting"
        lists(1) = "Use custom value"
        Return lists
    End Function

    ''' <summary>
    ''' Throws ArgumentOutOfRangeException for any text other than the two list entries.
    ''' </summary>
    Shared Function CURRENCYDECIMALDIGITSDISPLAYSETTINGCODEVALUES_GetId(ByVal description As String) As BusinessProcessExportFormatEditFormData.CURRENCYDECIMALDIGITSDISPLAYSETTINGCODEVALUES
        Select Case description
            Case "Use currency setting"
                Return BusinessProcessExportFormatEditFormData.CURRENCYDECIMALDIGITSDISPLAYSETTINGCODEVALUES.Use_Currency_Setting
            Case "Use custom value"
                Return BusinessProcessExportFormatEditFormData.CURRENCYDECIMALDIGITSDISPLAYSETTINGCODEVALUES.Use_Custom_Value
            Case Else
                Throw New ArgumentOutOfRangeException("description")
        End Select
    End Function

    ''' <summary>
    ''' Any value other than 0 or 1 returns String.Empty.
    ''' </summary>
    Shared Function CURRENCYDECIMALDIGITSDISPLAYSETTINGCODEVALUES_GetDescription(ByVal id As BusinessProcessExportFormatEditFormData.CURRENCYDECIMALDIGITSDISPLAYSETTINGCODEVALUES) As String
        Select Case id
            Case BusinessProcessExportFormatEditFormData.CURRENCYDECIMALDIGITSDISPLAYSETTINGCODEVALUES.Use_Currency_Setting
                Return "Use currency setting"
            Case BusinessProcessExportFormatEditFormData.CURRENCYDECIMALDIGITSDISPLAYSETTINGCODEVALUES.Use_Custom_Value
                Return "Use custom value"
            Case Else
                Return String.Empty
        End Select
    End Function
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class BusinessProcessExportFormatEditForm
    ''' <summary>
    ''' Shared by every instance; CreateLoadRequest passes it to the service and DataFormInstanceID
    ''' returns it, so load and save refer to the same form through this one value.
    ''' </summary>
    Private Shared ReadOnly _specId As System.Guid

    Private Sub New()
    End Sub

    Public Shared ReadOnly Property SpecId() As System.Guid
        Get
            Return _specId
        End Get
    End Property

    ''' <summary>
    ''' Builds a load request for this form from the provider and SpecId; callers can adjust it,
    ''' such as setting RecordID, before passing it to LoadData.
    ''' </summary>
    Public Shared Function CreateLoadRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
        Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, BusinessProcessExportFormatEditForm.SpecId)
    End Function

    ''' <summary>
    ''' Convenience path: makes a request, sets the record to load and defers to the request-based
    ''' overload.
    ''' </summary>
    Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As BusinessProcessExportFormatEditFormData
        Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = BusinessProcessExportFormatEditForm.CreateLoadRequest(provider)
        request.RecordID = recordID
        Return BusinessProcessExportFormatEditForm.LoadData(provider, request)
    End Function


    ''' <summary>
    ''' Hands the request to DataFormServices.GetFormData typed to this data class, so the result
    ''' comes back as a BusinessProcessExportFormatEditFormData.
    ''' </summary>
    Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As BusinessProcessExportFormatEditFormData
        Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of BusinessProcessExportFormatEditFormData)(provider, request)
    End Function
End Class

''' <summary>
''' Settings object read and written by the edit form; it inherits record handling from EditFormData
''' and adds one field and property per setting key.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class BusinessProcessExportFormatEditFormData
    Inherits Eltelix.DorveTec.WebAPI.EditFormData

    ''' <summary>
    ''' Numeric values are part of the contract: SetValues casts stored bytes straight to these
    ''' members and the Codes lists depend on the same order.
    ''' </summary>
    Public Enum CURRENCYSYMBOLDISPLAYSETTINGCODEVALUES
        Use_Currency_Setting = 0

        Display_ISO_Code = 1

        Display_Symbol = 2

        Display_No_Symbol = 3
    End Enum

    ''' <summary>
    ''' Same 0 to 3 layout as the symbol setting, with member names that differ from it.
    ''' </summary>
    Public Enum CURRENCYGROUPSEPARATORDISPLAYSETTINGCODEVALUES
        Use_System_Setting = 0

        Display_Space = 1

        Display_Custom_Symbol = 2

        Display_No_Symbol = 3
    End Enum

    ''' <summary>
    ''' Three members, 0 to 2, matching the three-entry list in the Codes class.
    ''' </summary>
    Public Enum CURRENCYDECIMALSEPARATORDISPLAYSETTINGCODEVALUES
        Use_System_Setting = 0

        Display_Space = 1

        Display_Custom_Symbol = 2
    End Enum

    ''' <summary>
    ''' Two members; the choice between them sits alongside the separate CURRENCYDECIMALDIGITS
    ''' count.
    ''' </summary>
    Public Enum CURRENCYDECIMALDIGITSDISPLAYSETTINGCODEVALUES
        Use_Currency_Setting = 0

        Use_Custom_Value = 1
    End Enum
    Private _CURRENCYSYMBOLDISPLAYSETTINGCODE As CURRENCYSYMBOLDISPLAYSETTINGCODEVALUES
    Private _CURRENCYSYMBOL As String
    Private _CURRENCYGROUPSEPARATORDISPLAYSETTINGCODE As CURRENCYGROUPSEPARATORDISPLAYSETTINGCODEVALUES
    Private _CURRENCYGROUPSEPARATOR As String
    Private _CURRENCYDECIMALSEPARATORDISPLAYSETTINGCODE As CURRENCYDECIMALSEPARATORDISPLAYSETTINGCODEVALUES
    Private _CURRENCYDECIMALSEPARATOR As String
    Private _CURRENCYDECIMALDIGITSDISPLAYSETTINGCODE As CURRENCYDECIMALDIGITSDISPLAYSETTINGCODEVALUES
    ''' <summary>
    ''' Nullable so that "no value" can be told apart from a real digit count; when empty it is left
    ''' out of the saved item.
    ''' </summary>
    Private _CURRENCYDECIMALDIGITS As System.Nullable(Of Integer)
    Private _DATEFORMAT As String
    Private _FUZZYDATEFORMAT As String
    Private _MONTHDAYFORMAT As String
    Private _HOURMINUTEFORMAT As String
    Private _ORGANIZATIONCURRENCYID As System.Nullable(Of System.Guid)


    ''' <summary>
    ''' All four enum fields start at their 0 member and the digit count at 2; every constructor
    ''' repeats these defaults, so settings absent from loaded data keep them.
    ''' </summary>
    Public Sub New()
        ' Passes a null record ID to the base, giving an object not tied to any stored record.
        MyBase.New(CType(Nothing, String))
        _CURRENCYSYMBOLDISPLAYSETTINGCODE = CURRENCYSYMBOLDISPLAYSETTINGCODEVALUES.Use_Currency_Setting
        _CURRENCYGROUPSEPARATORDISPLAYSETTINGCODE = CURRENCYGROUPSEPARATORDISPLAYSETTINGCODEVALUES.Use_System_Setting
        _CURRENCYDECIMALSEPARATORDISPLAYSETTINGCODE = CURRENCYDECIMALSEPARATORDISPLAYSETTINGCODEVALUES.Use_System_Setting
        _CURRENCYDECIMALDIGITSDISPLAYSETTINGCODE = CURRENCYDECIMALDIGITSDISPLAYSETTINGCODEVALUES.Use_Currency_Setting
        _CURRENCYDECIMALDIGITS = 2
    End Sub

    ''' <summary>
    ''' Load path from a service reply: the base gets the request's RecordID, so request must not be
    ''' Nothing, while a missing reply or reply item just leaves the defaults.
    ''' </summary>
    Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
        MyBase.New(request.RecordID)
        _CURRENCYSYMBOLDISPLAYSETTINGCODE = CURRENCYSYMBOLDISPLAYSETTINGCODEVALUES.Use_Currency_Setting
        _CURRENCYGROUPSEPARATORDISPLAYSETTINGCODE = CURRENCYGROUPSEPARATORDISPLAYSETTINGCODEVALUES.Use_System_Setting
        _CURRENCYDECIMALSEPARATORDISPLAYSETTINGCODE = CURRENCYDECIMALSEPARATORDISPLAYSETTINGCODEVALUES.Use_System_Setting
        _CURRENCYDECIMALDIGITSDISPLAYSETTINGCODE = CURRENCYDECIMALDIGITSDISPLAYSETTINGCODEVALUES.Use_Currency_Setting
        _CURRENCYDECIMALDIGITS = 2
        ' Defaults are assigned first so that SetValues only overwrites keys actually present in
        ' the reply.
        If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
            Me.SetValues(reply.DataFormItem)
        End If
    End Sub

    ''' <summary>
    ''' Builds from an item already in hand; a Nothing item leaves every setting at its default.
    ''' </summary>
    Public Sub New(ByVal dfi As DataFormItem)
        _CURRENCYSYMBOLDISPLAYSETTINGCODE = CURRENCYSYMBOLDISPLAYSETTINGCODEVALUES.Use_Currency_Setting
        _CURRENCYGROUPSEPARATORDISPLAYSETTINGCODE = CURRENCYGROUPSEPARATORDISPLAYSETTINGCODEVALUES.Use_System_Setting
        _CURRENCYDECIMALSEPARATORDISPLAYSETTINGCODE = CURRENCYDECIMALSEPARATORDISPLAYSETTINGCODEVALUES.Use_System_Setting
        _CURRENCYDECIMALDIGITSDISPLAYSETTINGCODE = CURRENCYDECIMALDIGITSDISPLAYSETTINGCODEVALUES.Use_Currency_Setting
        _CURRENCYDECIMALDIGITS = 2
        If dfi IsNot Nothing Then
            SetValues(dfi)
        End If
    End Sub
    ''' <param name="dataFormItemXml">A string containing the serialized representation of the data form item ready for processing.</param>
    Public Sub New(ByVal dataFormItemXml As String)
        ' Defaults are set before the XML is applied, so fields absent from the XML keep them.
        _CURRENCYSYMBOLDISPLAYSETTINGCODE = CURRENCYSYMBOLDISPLAYSETTINGCODEVALUES.Use_Currency_Setting
        _CURRENCYGROUPSEPARATORDISPLAYSETTINGCODE = CURRENCYGROUPSEPARATORDISPLAYSETTINGCODEVALUES.Use_System_Setting
        _CURRENCYDECIMALSEPARATORDISPLAYSETTINGCODE = CURRENCYDECIMALSEPARATORDISPLAYSETTINGCODEVALUES.Use_System_Setting
        _CURRENCYDECIMALDIGITSDISPLAYSETTINGCODE = CURRENCYDECIMALDIGITSDISPLAYSETTINGCODEVALUES.Use_Currency_Setting
        _CURRENCYDECIMALDIGITS = 2
        MyBase.SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

    Public Property CURRENCYSYMBOLDISPLAYSETTINGCODE() As CURRENCYSYMBOLDISPLAYSETTINGCODEVALUES
        Get
            Return Me._CURRENCYSYMBOLDISPLAYSETTINGCODE
        End Get
        Set(ByVal value As CURRENCYSYMBOLDISPLAYSETTINGCODEVALUES)
            Me._CURRENCYSYMBOLDISPLAYSETTINGCODE = value
        End Set
    End Property

    Public Property CURRENCYSYMBOL() As String
        Get
            Return Me._CURRENCYSYMBOL
        End Get
        Set(ByVal value As String)
            Me._CURRENCYSYMBOL = value
        End Set
    End Property

    Public Property CURRENCYGROUPSEPARATORDISPLAYSETTINGCODE() As CURRENCYGROUPSEPARATORDISPLAYSETTINGCODEVALUES
        Get
            Return Me._CURRENCYGROUPSEPARATORDISPLAYSETTINGCODE
        End Get
        Set(ByVal value As CURRENCYGROUPSEPARATORDISPLAYSETTINGCODEVALUES)
            Me._CURRENCYGROUPSEPARATORDISPLAYSETTINGCODE = value
        End Set
    End Property

    Public Property CURRENCYGROUPSEPARATOR() As String
        Get
            Return Me._CURRENCYGROUPSEPARATOR
        End Get
        Set(ByVal value As String)
            Me._CURRENCYGROUPSEPARATOR = value
        End Set
    End Property

    Public Property CURRENCYDECIMALSEPARATORDISPLAYSETTINGCODE() As CURRENCYDECIMALSEPARATORDISPLAYSETTINGCODEVALUES
        Get
            Return Me._CURRENCYDECIMALSEPARATORDISPLAYSETTINGCODE
        End Get
        Set(ByVal value As CURRENCYDECIMALSEPARATORDISPLAYSETTINGCODEVALUES)
            Me._CURRENCYDECIMALSEPARATORDISPLAYSETTINGCODE = value
        End Set
    End Property

    Public Property CURRENCYDECIMALSEPARATOR() As String
        Get
            Return Me._CURRENCYDECIMALSEPARATOR
        End Get
        Set(ByVal value As String)
            Me._CURRENCYDECIMALSEPARATOR = value
        End Set
    End Property

    Public Property CURRENCYDECIMALDIGITSDISPLAYSETTINGCODE() As CURRENCYDECIMALDIGITSDISPLAYSETTINGCODEVALUES
        Get
            Return Me._CURRENCYDECIMALDIGITSDISPLAYSETTINGCODE
        End Get
        Set(ByVal value As CURRENCYDECIMALDIGITSDISPLAYSETTINGCODEVALUES)
            Me._CURRENCYDECIMALDIGITSDISPLAYSETTINGCODE = value
        End Set
    End Property

    ''' <summary>
    ''' Setting this to Nothing removes the key from the next saved item, since
    ''' BuildDataFormItemForSave writes only non-null values.
    ''' </summary>
    Public Property CURRENCYDECIMALDIGITS() As System.Nullable(Of Integer)
        Get
            Return Me._CURRENCYDECIMALDIGITS
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            Me._CURRENCYDECIMALDIGITS = value
        End Set
    End Property

    Public Property DATEFORMAT() As String
        Get
            Return Me._DATEFORMAT
        End Get
        Set(ByVal value As String)
            Me._DATEFORMAT = value
        End Set
    End Property

    Public Property FUZZYDATEFORMAT() As String
        Get
            Return Me._FUZZYDATEFORMAT
        End Get
        Set(ByVal value As String)
            Me._FUZZYDATEFORMAT = value
        End Set
    End Property

    Public Property MONTHDAYFORMAT() As String
        Get
            Return Me._MONTHDAYFORMAT
        End Get
        Set(ByVal value As String)
            Me._MONTHDAYFORMAT = value
        End Set
    End Property

    Public Property HOURMINUTEFORMAT() As String
        Get
            Return Me._HOURMINUTEFORMAT
        End Get
        Set(ByVal value As String)
            Me._HOURMINUTEFORMAT = value
        End Set
    End Property

    ''' <summary>
    ''' Filled by SetValues but not written by BuildDataFormItemForSave.
    ''' </summary>
    Public Property ORGANIZATIONCURRENCYID() As System.Nullable(Of System.Guid)
        Get
            Return Me._ORGANIZATIONCURRENCYID
        End Get
        Set(ByVal value As System.Nullable(Of System.Guid))
            Me._ORGANIZATIONCURRENCYID = value
        End Set
    End Property

    ''' <summary>
    ''' Identifies which form this data belongs to by returning the same SpecId used to build load
    ''' requests.
    ''' </summary>
    Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
        Get
            Return BusinessProcessExportFormatEditForm.SpecId
        End Get
    End Property

    ''' <summary>
    ''' Public save entry point; the base class calls this override to get the item to send.
    ''' </summary>
    Public Overloads Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
        Return Me.BuildDataFormItemForSave()
    End Function

    ''' <summary>
    ''' Reads each known key from the item; a key that is missing or cannot be read leaves the
    ''' property unchanged, so values set earlier, including constructor defaults, survive.
    ''' </summary>
    Friend Overloads Sub SetValues(ByVal dfi As DataFormItem)
        Dim valueObject As Object = Nothing
        Dim fieldValueObject As DataFormFieldValue = Nothing
        Dim propValue As String = Nothing
        Dim propValueGuid As System.Guid = Nothing
        ' Enum settings are read as a Byte and then cast, so a stored value like 3 becomes the
        ' matching member without going through the Codes strings.
        Dim propValueEnum As Byte = 0

        ' The cast is not range-checked: a stored 7 gives an undefined member, which
        ' GetDescription would show as String.Empty.
        If dfi.TryGetValueForPropertyAssignment("CURRENCYSYMBOLDISPLAYSETTINGCODE", propValueEnum) Then
            Me.CURRENCYSYMBOLDISPLAYSETTINGCODE = CType(propValueEnum, CURRENCYSYMBOLDISPLAYSETTINGCODEVALUES)
        End If

        ' Each scratch variable is reset before reuse so every lookup starts from a known value
        ' instead of the previous key's result.
        propValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("CURRENCYSYMBOL", propValue) Then
            Me.CURRENCYSYMBOL = propValue
        End If

        propValueEnum = 0
        If dfi.TryGetValueForPropertyAssignment("CURRENCYGROUPSEPARATORDISPLAYSETTINGCODE", propValueEnum) Then
            Me.CURRENCYGROUPSEPARATORDISPLAYSETTINGCODE = CType(propValueEnum, CURRENCYGROUPSEPARATORDISPLAYSETTINGCODEVALUES)
        End If

        propValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("CURRENCYGROUPSEPARATOR", propValue) Then
            Me.CURRENCYGROUPSEPARATOR = propValue
        End If

        propValueEnum = 0
        If dfi.TryGetValueForPropertyAssignment("CURRENCYDECIMALSEPARATORDISPLAYSETTINGCODE", propValueEnum) Then
            Me.CURRENCYDECIMALSEPARATORDISPLAYSETTINGCODE = CType(propValueEnum, CURRENCYDECIMALSEPARATORDISPLAYSETTINGCODEVALUES)
        End If

        propValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("CURRENCYDECIMALSEPARATOR", propValue) Then
            Me.CURRENCYDECIMALSEPARATOR = propValue
        End If

        propValueEnum = 0
        If dfi.TryGetValueForPropertyAssignment("CURRENCYDECIMALDIGITSDISPLAYSETTINGCODE", propValueEnum) Then
            Me.CURRENCYDECIMALDIGITSDISPLAYSETTINGCODE = CType(propValueEnum, CURRENCYDECIMALDIGITSDISPLAYSETTINGCODEVALUES)
        End If

        ' The digit count is read by hand rather than with TryGetValueForPropertyAssignment,
        ' because the stored value may be a string or an already-typed number and may be null.
        valueObject = Nothing
        fieldValueObject = Nothing
        If dfi.TryGetValue("CURRENCYDECIMALDIGITS", fieldValueObject) Then
            If fieldValueObject IsNot Nothing Then
                valueObject = fieldValueObject.Value
                ' Nothing or DBNull skips the assignment, so a record holding a null count keeps
                ' the current value, 2 by default, instead of clearing it.
                If valueObject IsNot Nothing AndAlso Not (valueObject Is System.DBNull.Value) Then
                    If TypeOf valueObject Is String Then
                        ' String values go through DataListUtility.DataListStringValueToInt before
                        ' being stored as the nullable count.
                        Me.CURRENCYDECIMALDIGITS = CType(DataListUtility.DataListStringValueToInt(CType(valueObject, String)), Integer)
                    Else
                        ' Any other non-null value is cast directly to Nullable(Of Integer).
                        Me.CURRENCYDECIMALDIGITS = CType(valueObject, System.Nullable(Of Integer))
                    End If
                End If
            End If
        End If

        propValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("DATEFORMAT", propValue) Then
            Me.DATEFORMAT = propValue
        End If

        propValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("FUZZYDATEFORMAT", propValue) Then
            Me.FUZZYDATEFORMAT = propValue
        End If

        propValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("MONTHDAYFORMAT", propValue) Then
            Me.MONTHDAYFORMAT = propValue
        End If

        propValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("HOURMINUTEFORMAT", propValue) Then
            Me.HOURMINUTEFORMAT = propValue
        End If

        ' Guid scratch value reset before the lookup, as with the string and enum readers above.
        propValueGuid = System.Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("ORGANIZATIONCURRENCYID", propValueGuid) Then
            Me.ORGANIZATIONCURRENCYID = propValueGuid
        End If

    End Sub

    ''' <summary>
    ''' Writes every setting under the key name SetValues reads, so a save then load round-trips.
    ''' Each value is boxed to Object first, letting SetValueIfNotNull skip those that are Nothing.
    ''' </summary>
    Private Function BuildDataFormItemForSave() As DataFormItem
        Dim dfi As New DataFormItem()
        Dim valueObject As Object = Nothing

        ' Enums box to a non-null object, so the four display-setting codes are written on every
        ' save, even at their default 0 members.
        valueObject = Me.CURRENCYSYMBOLDISPLAYSETTINGCODE
        dfi.SetValueIfNotNull("CURRENCYSYMBOLDISPLAYSETTINGCODE", valueObject)

        ' A string still Nothing is skipped, so it is absent from the saved item rather than
        ' stored as empty.
        valueObject = Me.CURRENCYSYMBOL
        dfi.SetValueIfNotNull("CURRENCYSYMBOL", valueObject)

        valueObject = Me.CURRENCYGROUPSEPARATORDISPLAYSETTINGCODE
        dfi.SetValueIfNotNull("CURRENCYGROUPSEPARATORDISPLAYSETTINGCODE", valueObject)

        valueObject = Me.CURRENCYGROUPSEPARATOR
        dfi.SetValueIfNotNull("CURRENCYGROUPSEPARATOR", valueObject)

        valueObject = Me.CURRENCYDECIMALSEPARATORDISPLAYSETTINGCODE
        dfi.SetValueIfNotNull("CURRENCYDECIMALSEPARATORDISPLAYSETTINGCODE", valueObject)

        valueObject = Me.CURRENCYDECIMALSEPARATOR
        dfi.SetValueIfNotNull("CURRENCYDECIMALSEPARATOR", valueObject)

        valueObject = Me.CURRENCYDECIMALDIGITSDISPLAYSETTINGCODE
        dfi.SetValueIfNotNull("CURRENCYDECIMALDIGITSDISPLAYSETTINGCODE", valueObject)

        ' Boxing an empty Nullable(Of Integer) gives Nothing, so an unset digit count is omitted;
        ' a count of 2 boxes to the Integer 2 and is written.
        valueObject = Me.CURRENCYDECIMALDIGITS
        dfi.SetValueIfNotNull("CURRENCYDECIMALDIGITS", valueObject)

        ' The four format strings follow the same skip-if-Nothing rule as the other strings.
        valueObject = Me.DATEFORMAT
        dfi.SetValueIfNotNull("DATEFORMAT", valueObject)

        valueObject = Me.FUZZYDATEFORMAT
        dfi.SetValueIfNotNull("FUZZYDATEFORMAT", valueObject)

        valueObject = Me.MONTHDAYFORMAT
        dfi.SetValueIfNotNull("MONTHDAYFORMAT", valueObject)

        valueObject = Me.HOURMINUTEFORMAT
        dfi.SetValueIfNotNull("HOURMINUTEFORMAT", valueObject)

        Return dfi
    End Function
    ''' <summary>
    ''' Routes the base class's item-based load to the same SetValues used by the constructors, so
    ''' every load path applies the keys in one way.
    ''' </summary>
    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        Me.SetValues(dataFormItem)
    End Sub
End Class
End Namespace
