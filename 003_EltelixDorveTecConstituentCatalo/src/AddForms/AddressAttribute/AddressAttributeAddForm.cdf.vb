' Loads and saves the data for one add form, which a fixed spec GUID identifies, and converts
' between a service DataFormItem and typed properties. AddressAttributeAddForm builds a load
' request for that spec and can set the context record first. It then has DataFormServices return
' an AddressAttributeAddFormData. That object fills itself field by field in SetValues and turns
' itself back into a new DataFormItem through ToDataFormItem. Nested ATTRIBUTECATEGORIES_DATAITEM
' rows come from the ATTRIBUTECATEGORIES list field, and AddressAttributeAddFormCodes maps the
' BOOLEANVALUEVALUES enum to and from the texts "No" and "Yes".
#If Not FORMDV_OMIT_EXTENSIONS Then
Option Strict Off
Option Explicit On

Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy


Namespace AddForms.AddressAttribute


  ''' <summary>
  ''' Holds only shared lookup helpers for the BOOLEANVALUEVALUES enum; its private constructor
  ''' keeps it from being instantiated.
  ''' </summary>
  Public NotInheritable Class AddressAttributeAddFormCodes

    Private Sub New()
      MyBase.New()
    End Sub

    ''' <summary>
    ''' Returns a new two-element array on each call, ordered so that each index equals the enum
    ''' value: index 0 is "No" (No = 0) and index 1 is "Yes" (Yes = 1).
    ''' </summary>
    Public Shared Function BOOLEANVALUEVALUES_GetList() As String()
      Dim str(1) As String
      str(0) = "No"
      str(1) = "Yes"
      Return str
    End Function

    ''' <summary>
    ''' This is the reverse of GetDescription, and only the exact texts "No" and "Yes" map to
    ''' members; Nothing or any other text throws ArgumentOutOfRangeException naming the description
    ''' parameter.
    ''' </summary>
    Public Shared Function BOOLEANVALUEVALUES_GetId(ByVal description As String) As AddressAttributeAddFormData.BOOLEANVALUEVALUES
      Select Case description
        Case "No" : Return AddressAttributeAddFormData.BOOLEANVALUEVALUES.No
        Case "Yes" : Return AddressAttributeAddFormData.BOOLEANVALUEVALUES.Yes
        Case Else : Throw New ArgumentOutOfRangeException("description")
      End Select
    End Function

    ''' <summary>
    ''' Unlike GetId this never throws: a value outside the two members, for example CType(2,
    ''' BOOLEANVALUEVALUES), falls to Case Else and yields String.Empty.
    ''' </summary>
    Public Shared Function BOOLEANVALUEVALUES_GetDescription(ByVal id As AddressAttributeAddFormData.BOOLEANVALUEVALUES) As String
      Select Case id
        Case AddressAttributeAddFormData.BOOLEANVALUEVALUES.No : Return "No"
        Case AddressAttributeAddFormData.BOOLEANVALUEVALUES.Yes : Return "Yes"
        Case Else : Return String.Empty
      End Select
    End Function

  End Class

  ''' <summary>
  ''' Entry point for loading this form: it exposes the spec identifier and builds or runs load
  ''' requests against it, and it keeps no state of its own.
  ''' </summary>
  <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class AddressAttributeAddForm

    Private Sub New()
      MyBase.New()
    End Sub

    Public Shared ReadOnly Property SpecId() As System.Guid
      Get
        Return _specId
      End Get
    End Property
    ''' <summary>
    ''' This fixed identifier goes into every load request built here, and it is also the value that
    ''' AddressAttributeAddFormData.DataFormInstanceID reports, which ties the data object to this
    ''' spec.
    ''' </summary>
    Private Shared ReadOnly _specId As System.Guid = New System.Guid("{1d9ba547-b809-4067-bad7-4a610be5f4ef}")

    ''' <summary>
    ''' Creates a request for this spec only; a caller can adjust it before passing it to the
    ''' LoadData overload that takes a request.
    ''' </summary>
    Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
      Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
    End Function

    ''' <summary>
    ''' Builds the request, sets ContextRecordID to the given record id and then delegates, so both
    ''' overloads end in the same GetFormData call.
    ''' </summary>
    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As AddressAttributeAddFormData
      Dim req As DataFormLoadRequest = CreateLoadRequest(provider)
      req.ContextRecordID = contextRecordId

      Return LoadData(provider, req)
    End Function

    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As AddressAttributeAddFormData
      Return DataFormServices.GetFormData(Of AddressAttributeAddFormData)(provider, request)
    End Function

  End Class

  ''' <summary>
  ''' Typed view of one form instance: each public property mirrors a DataFormItem field of the same
  ''' name, filled by SetValues and read back by BuildDataFormItemForSave.
  ''' </summary>
  <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class AddressAttributeAddFormData
    Inherits AddFormData

    Public Sub New()
    End Sub

    ''' <summary>
    ''' A missing reply, or a reply without a DataFormItem, yields an object with every property at
    ''' its default instead of an exception.
    ''' </summary>
    Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
      If ((reply Is Nothing) OrElse (reply.DataFormItem Is Nothing)) Then Return
      Me.SetValues(reply.DataFormItem)
    End Sub

    Public Sub New(ByVal dfi As DataFormItem)
      Me.SetValues(dfi)
    End Sub

    Public Sub New(ByVal dataFormItemXml As String)
      Me.SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

    Public Property HEADERCAPTION As String
      Get
        Return _HEADERCAPTION
      End Get
      Set(ByVal value As String)
        _HEADERCAPTION = value
      End Set
    End Property
    Private _HEADERCAPTION As String

    Public Property ATTRIBUTECATEGORYID As System.Nullable(Of System.Guid)
      Get
        Return _ATTRIBUTECATEGORYID
      End Get
      Set(ByVal value As System.Nullable(Of System.Guid))
        _ATTRIBUTECATEGORYID = value
      End Set
    End Property
    Private _ATTRIBUTECATEGORYID As System.Nullable(Of System.Guid)

    Public Property STRINGVALUE As String
      Get
        Return _STRINGVALUE
      End Get
      Set(ByVal value As String)
        _STRINGVALUE = value
      End Set
    End Property
    Private _STRINGVALUE As String

    Public Property NUMBERVALUE As System.Nullable(Of Integer)
      Get
        Return _NUMBERVALUE
      End Get
      Set(ByVal value As System.Nullable(Of Integer))
        _NUMBERVALUE = value
      End Set
    End Property
    Private _NUMBERVALUE As System.Nullable(Of Integer)

    Public Property MONEYVALUE As System.Nullable(Of Decimal)
      Get
        Return _MONEYVALUE
      End Get
      Set(ByVal value As System.Nullable(Of Decimal))
        _MONEYVALUE = value
      End Set
    End Property
    Private _MONEYVALUE As System.Nullable(Of Decimal)

    Public Property DATEVALUE As System.Nullable(Of Date)
      Get
        Return _DATEVALUE
      End Get
      Set(ByVal value As System.Nullable(Of Date))
        _DATEVALUE = value
      End Set
    End Property
    Private _DATEVALUE As System.Nullable(Of Date)

    ''' <summary>
    ''' Members are fixed at 0 and 1 because SetValues casts a stored byte straight to this enum and
    ''' the save path sends the enum value back.
    ''' </summary>
    Public Enum BOOLEANVALUEVALUES
      No = 0
      Yes = 1
    End Enum

    Public Property BOOLEANVALUE As BOOLEANVALUEVALUES
      Get
        Return _BOOLEANVALUE
      End Get
      Set(ByVal value As BOOLEANVALUEVALUES)
        _BOOLEANVALUE = value
      End Set
    End Property
    Private _BOOLEANVALUE As BOOLEANVALUEVALUES

    Public Property CODETABLEVALUE As System.Nullable(Of System.Guid)
      Get
        Return _CODETABLEVALUE
      End Get
      Set(ByVal value As System.Nullable(Of System.Guid))
        _CODETABLEVALUE = value
      End Set
    End Property
    Private _CODETABLEVALUE As System.Nullable(Of System.Guid)

    Public Property FUZZYDATEVALUE As FuzzyDate
      Get
        Return _FUZZYDATEVALUE
      End Get
      Set(ByVal value As FuzzyDate)
        _FUZZYDATEVALUE = value
      End Set
    End Property
    Private _FUZZYDATEVALUE As FuzzyDate

    Public Property CONSTITUENTIDVALUE As System.Nullable(Of System.Guid)
      Get
        Return _CONSTITUENTIDVALUE
      End Get
      Set(ByVal value As System.Nullable(Of System.Guid))
        _CONSTITUENTIDVALUE = value
      End Set
    End Property
    Private _CONSTITUENTIDVALUE As System.Nullable(Of System.Guid)

    Public Property HOURMINUTEVALUE As HourMinute
      Get
        Return _HOURMINUTEVALUE
      End Get
      Set(ByVal value As HourMinute)
        _HOURMINUTEVALUE = value
      End Set
    End Property
    Private _HOURMINUTEVALUE As HourMinute

    Public Property MEMOVALUE As String
      Get
        Return _MEMOVALUE
      End Get
      Set(ByVal value As String)
        _MEMOVALUE = value
      End Set
    End Property
    Private _MEMOVALUE As String

    ''' <summary>
    ''' This is a public field rather than a property; SetValues replaces it as a whole with a new
    ''' array built from the list field.
    ''' </summary>
    <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1819:PropertiesShouldNotReturnArrays", Justification:="XSD generated")> _
    Public ATTRIBUTECATEGORIES As ATTRIBUTECATEGORIES_DATAITEM()

    Public Property COMMENT As String
      Get
        Return _COMMENT
      End Get
      Set(ByVal value As String)
        _COMMENT = value
      End Set
    End Property
    Private _COMMENT As String

    Public Property STARTDATE As System.Nullable(Of Date)
      Get
        Return _STARTDATE
      End Get
      Set(ByVal value As System.Nullable(Of Date))
        _STARTDATE = value
      End Set
    End Property
    Private _STARTDATE As System.Nullable(Of Date)

    Public Property ENDDATE As System.Nullable(Of Date)
      Get
        Return _ENDDATE
      End Get
      Set(ByVal value As System.Nullable(Of Date))
        _ENDDATE = value
      End Set
    End Property
    Private _ENDDATE As System.Nullable(Of Date)

    Public Property RECORDTYPESTRING As String
      Get
        Return _RECORDTYPESTRING
      End Get
      Set(ByVal value As String)
        _RECORDTYPESTRING = value
      End Set
    End Property
    Private _RECORDTYPESTRING As String

    Public Property CURRENCYID As System.Nullable(Of System.Guid)
      Get
        Return _CURRENCYID
      End Get
      Set(ByVal value As System.Nullable(Of System.Guid))
        _CURRENCYID = value
      End Set
    End Property
    Private _CURRENCYID As System.Nullable(Of System.Guid)

    Public Property TRANSACTIONCURRENCYID As System.Nullable(Of System.Guid)
      Get
        Return _TRANSACTIONCURRENCYID
      End Get
      Set(ByVal value As System.Nullable(Of System.Guid))
        _TRANSACTIONCURRENCYID = value
      End Set
    End Property
    Private _TRANSACTIONCURRENCYID As System.Nullable(Of System.Guid)

    Public Property BASECURRENCYID As System.Nullable(Of System.Guid)
      Get
        Return _BASECURRENCYID
      End Get
      Set(ByVal value As System.Nullable(Of System.Guid))
        _BASECURRENCYID = value
      End Set
    End Property
    Private _BASECURRENCYID As System.Nullable(Of System.Guid)

    ''' <summary>
    ''' Always returns the same spec id that AddressAttributeAddForm puts into its load requests.
    ''' </summary>
    Public Overrides ReadOnly Property DataFormInstanceID As System.Guid
      Get
        Return AddressAttributeAddForm.SpecId
      End Get
    End Property

    ''' <summary>
    ''' Each call produces a fresh DataFormItem from the current property values; no item is held or
    ''' edited by this object.
    ''' </summary>
    Public Overrides Function ToDataFormItem() As DataFormItem
      Return Me.BuildDataFormItemForSave
    End Function

    ''' <summary>
    ''' A property is assigned only when its field is present and yields a value, so absent fields
    ''' keep their earlier value and calling this on a filled object merges rather than resets. A
    ''' Nothing item returns at once.
    ''' </summary>
    Friend Sub SetValues(ByVal dfi As DataFormItem)
      If (dfi Is Nothing) Then Return

      Dim Value As Object = Nothing

      Dim dff As DataFormFieldValue = Nothing

      Dim tString As String = Nothing


      tString = Nothing
      ' For scalar string, Guid, date and byte fields, the True result of
      ' TryGetValueForPropertyAssignment alone decides the assignment; a False result leaves the
      ' property untouched.
      If dfi.TryGetValueForPropertyAssignment("HEADERCAPTION", tString) Then Me.HEADERCAPTION = tString

      Dim tGuid As System.Guid = Nothing
      If dfi.TryGetValueForPropertyAssignment("ATTRIBUTECATEGORYID", tGuid) Then Me.ATTRIBUTECATEGORYID = tGuid

      tString = Nothing
      If dfi.TryGetValueForPropertyAssignment("STRINGVALUE", tString) Then Me.STRINGVALUE = tString

      Value = Nothing
      dff = Nothing
      ' Numeric, money, fuzzy-date and hour-minute fields are read raw: Nothing or DBNull is
      ' skipped, a string goes through the matching DataListUtility converter, and any other value
      ' is cast directly to the property type.
      If dfi.TryGetValue("NUMBERVALUE", dff) Then
        If ((dff IsNot Nothing)) Then
          Value = dff.Value
          If ((Value IsNot Nothing) AndAlso (Value IsNot DBNull.Value)) Then
            If ((TypeOf Value Is String)) Then
              Me.NUMBERVALUE = DataListUtility.DataListStringValueToInt(CType(Value, String))
            Else
              Me.NUMBERVALUE = CType(Value, System.Nullable(Of Integer))
            End If
          End If
        End If
      End If

      Value = Nothing
      dff = Nothing
      If dfi.TryGetValue("MONEYVALUE", dff) Then
        If ((dff IsNot Nothing)) Then
          Value = dff.Value
          If ((Value IsNot Nothing) AndAlso (Value IsNot DBNull.Value)) Then
            If ((TypeOf Value Is String)) Then
              Me.MONEYVALUE = DataListUtility.DataListStringValueToDec(CType(Value, String))
            Else
              Me.MONEYVALUE = CType(Value, System.Nullable(Of Decimal))
            End If
          End If
        End If
      End If

      Dim tDateTime As System.Nullable(Of Date) = Nothing
      If dfi.TryGetValueForPropertyAssignment("DATEVALUE", tDateTime) Then Me.DATEVALUE = tDateTime

      Dim tByte As Byte = Nothing
      ' The byte is cast with no range check, so 1 becomes Yes and 0 becomes No, while a byte such
      ' as 5 is stored as an undefined member that BOOLEANVALUEVALUES_GetDescription renders as
      ' String.Empty.
      If dfi.TryGetValueForPropertyAssignment("BOOLEANVALUE", tByte) Then Me.BOOLEANVALUE = CType(tByte, BOOLEANVALUEVALUES)

      tGuid = Nothing
      If dfi.TryGetValueForPropertyAssignment("CODETABLEVALUE", tGuid) Then Me.CODETABLEVALUE = tGuid

      Value = Nothing
      dff = Nothing
      If dfi.TryGetValue("FUZZYDATEVALUE", dff) Then
        If ((dff IsNot Nothing)) Then
          Value = dff.Value
          If ((Value IsNot Nothing) AndAlso (Value IsNot DBNull.Value)) Then
            If ((TypeOf Value Is String)) Then
              Me.FUZZYDATEVALUE = DataListUtility.DataListStringValueToFuzzyDate(CType(Value, String))
            Else
              Me.FUZZYDATEVALUE = CType(Value, FuzzyDate)
            End If
          End If
        End If
      End If

      tGuid = Nothing
      If dfi.TryGetValueForPropertyAssignment("CONSTITUENTIDVALUE", tGuid) Then Me.CONSTITUENTIDVALUE = tGuid

      Value = Nothing
      dff = Nothing
      If dfi.TryGetValue("HOURMINUTEVALUE", dff) Then
        If ((dff IsNot Nothing)) Then
          Value = dff.Value
          If ((Value IsNot Nothing) AndAlso (Value IsNot DBNull.Value)) Then
            If ((TypeOf Value Is String)) Then
              Me.HOURMINUTEVALUE = DataListUtility.DataListStringValueToHourMinute(CType(Value, String))
            Else
              Me.HOURMINUTEVALUE = CType(Value, HourMinute)
            End If
          End If
        End If
      End If

      tString = Nothing
      If dfi.TryGetValueForPropertyAssignment("MEMOVALUE", tString) Then Me.MEMOVALUE = tString

      Value = Nothing
      dff = Nothing
      ' The list field becomes a new array in which each element of its Items collection turns
      ' into one ATTRIBUTECATEGORIES_DATAITEM, filled by that class's own SetValues and kept in
      ' the original order.
      If dfi.TryGetValue("ATTRIBUTECATEGORIES", dff) Then
        If ((dff IsNot Nothing)) Then
          Value = dff.Value
          If ((Value IsNot Nothing) AndAlso (Value IsNot DBNull.Value)) Then
            ' Items is resolved by late binding, which Option Strict Off allows; each element must
            ' convert to DataFormItem for the For Each loop to proceed.
            Value = Value.Items
            If ((Value IsNot Nothing)) Then
              Dim list As System.Collections.Generic.List(Of ATTRIBUTECATEGORIES_DATAITEM) = New System.Collections.Generic.List(Of ATTRIBUTECATEGORIES_DATAITEM)()
              Dim dfiList As DataFormItem
              Dim d As ATTRIBUTECATEGORIES_DATAITEM
              For Each dfiList In CType(Value, System.Collections.IEnumerable)
                d = New ATTRIBUTECATEGORIES_DATAITEM
                d.SetValues(dfiList)
                list.Add(d)
              Next
              ' An empty Items collection still gives a zero-length array, not Nothing.
              Value = list.ToArray
              Me.ATTRIBUTECATEGORIES = CType(Value, ATTRIBUTECATEGORIES_DATAITEM())
            End If
          End If
        End If
      End If

      tString = Nothing
      If dfi.TryGetValueForPropertyAssignment("COMMENT", tString) Then Me.COMMENT = tString

      ' tDateTime is reused from DATEVALUE without a reset; each date property is assigned only
      ' when its own read returns True.
      If dfi.TryGetValueForPropertyAssignment("STARTDATE", tDateTime) Then Me.STARTDATE = tDateTime

      If dfi.TryGetValueForPropertyAssignment("ENDDATE", tDateTime) Then Me.ENDDATE = tDateTime

      tString = Nothing
      If dfi.TryGetValueForPropertyAssignment("RECORDTYPESTRING", tString) Then Me.RECORDTYPESTRING = tString

      tGuid = Nothing
      If dfi.TryGetValueForPropertyAssignment("CURRENCYID", tGuid) Then Me.CURRENCYID = tGuid

      tGuid = Nothing
      If dfi.TryGetValueForPropertyAssignment("TRANSACTIONCURRENCYID", tGuid) Then Me.TRANSACTIONCURRENCYID = tGuid

      tGuid = Nothing
      If dfi.TryGetValueForPropertyAssignment("BASECURRENCYID", tGuid) Then Me.BASECURRENCYID = tGuid

    End Sub

    ''' <summary>
    ''' Writes ATTRIBUTECATEGORYID, the typed value fields, COMMENT, STARTDATE, ENDDATE and
    ''' CURRENCYID. SetValues also reads HEADERCAPTION, RECORDTYPESTRING, the transaction and base
    ''' currency ids and the category list, but this method does not write them into the item.
    ''' </summary>
    Private Function BuildDataFormItemForSave() As DataFormItem
      Dim dfi As New DataFormItem

      Dim o As Object = Nothing

      ' Each value is boxed into o before SetValueIfNotNull; a Nullable with no value or a Nothing
      ' string boxes to Nothing.
      o = Me.ATTRIBUTECATEGORYID
      dfi.SetValueIfNotNull("ATTRIBUTECATEGORYID", o)

      o = Me.STRINGVALUE
      dfi.SetValueIfNotNull("STRINGVALUE", o)

      o = Me.NUMBERVALUE
      dfi.SetValueIfNotNull("NUMBERVALUE", o)

      o = Me.MONEYVALUE
      dfi.SetValueIfNotNull("MONEYVALUE", o)

      o = Me.DATEVALUE
      dfi.SetValueIfNotNull("DATEVALUE", o)

      ' BOOLEANVALUE is an enum, so its boxed value is never Nothing; an object made with the
      ' parameterless constructor passes No (0).
      o = Me.BOOLEANVALUE
      dfi.SetValueIfNotNull("BOOLEANVALUE", o)

      o = Me.CODETABLEVALUE
      dfi.SetValueIfNotNull("CODETABLEVALUE", o)

      ' The fuzzy date and the hour-minute value are converted with ToStorageString first, so the
      ' item carries their storage text rather than the typed object.
      o = Me.FUZZYDATEVALUE.ToStorageString
      dfi.SetValueIfNotNull("FUZZYDATEVALUE", o)

      o = Me.CONSTITUENTIDVALUE
      dfi.SetValueIfNotNull("CONSTITUENTIDVALUE", o)

      o = Me.HOURMINUTEVALUE.ToStorageString
      dfi.SetValueIfNotNull("HOURMINUTEVALUE", o)

      o = Me.MEMOVALUE
      dfi.SetValueIfNotNull("MEMOVALUE", o)

      o = Me.COMMENT
      dfi.SetValueIfNotNull("COMMENT", o)

      o = Me.STARTDATE
      dfi.SetValueIfNotNull("STARTDATE", o)

      o = Me.ENDDATE
      dfi.SetValueIfNotNull("ENDDATE", o)

      o = Me.CURRENCYID
      dfi.SetValueIfNotNull("CURRENCYID", o)

      Return dfi
    End Function

    ''' <summary>
    ''' Routes the overridable base entry point to SetValues, so filling through AddFormData gives
    ''' the same field-by-field merge.
    ''' </summary>
    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
      Me.SetValues(dataFormItem)
    End Sub

    ''' <summary>
    ''' One row of the ATTRIBUTECATEGORIES list, which reads and writes its four fields with the
    ''' same patterns as the outer class.
    ''' </summary>
    Public NotInheritable Class ATTRIBUTECATEGORIES_DATAITEM

      Public Property ID As System.Nullable(Of System.Guid)
        Get
          Return _ID
        End Get
        Set(ByVal value As System.Nullable(Of System.Guid))
          _ID = value
        End Set
      End Property
      Private _ID As System.Nullable(Of System.Guid)

      Public Property DATATYPECODE As System.Nullable(Of Integer)
        Get
          Return _DATATYPECODE
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
          _DATATYPECODE = value
        End Set
      End Property
      Private _DATATYPECODE As System.Nullable(Of Integer)

      Public Property CONSTITUENTSEARCHLISTCATALOGID As System.Nullable(Of System.Guid)
        Get
          Return _CONSTITUENTSEARCHLISTCATALOGID
        End Get
        Set(ByVal value As System.Nullable(Of System.Guid))
          _CONSTITUENTSEARCHLISTCATALOGID = value
        End Set
      End Property
      Private _CONSTITUENTSEARCHLISTCATALOGID As System.Nullable(Of System.Guid)

      Public Property CODETABLENAME As String
        Get
          Return _CODETABLENAME
        End Get
        Set(ByVal value As String)
          _CODETABLENAME = value
        End Set
      End Property
      Private _CODETABLENAME As String

      ''' <summary>
      ''' DATATYPECODE is the only raw-read field here: a string goes through
      ''' DataListStringValueToInt, another non-null value is cast, and Nothing or DBNull leaves the
      ''' property unchanged.
      ''' </summary>
      Friend Sub SetValues(ByVal dfi As DataFormItem)
        Dim Value As Object = Nothing

        Dim dff As DataFormFieldValue = Nothing

        Dim tString As String = Nothing


        Dim tGuid As System.Guid = Nothing
        If dfi.TryGetValueForPropertyAssignment("ID", tGuid) Then Me.ID = tGuid

        Value = Nothing
        dff = Nothing
        If dfi.TryGetValue("DATATYPECODE", dff) Then
          If ((dff IsNot Nothing)) Then
            Value = dff.Value
            If ((Value IsNot Nothing) AndAlso (Value IsNot DBNull.Value)) Then
              If ((TypeOf Value Is String)) Then
                Me.DATATYPECODE = DataListUtility.DataListStringValueToInt(CType(Value, String))
              Else
                Me.DATATYPECODE = CType(Value, System.Nullable(Of Integer))
              End If
            End If
          End If
        End If

        tGuid = Nothing
        If dfi.TryGetValueForPropertyAssignment("CONSTITUENTSEARCHLISTCATALOGID", tGuid) Then Me.CONSTITUENTSEARCHLISTCATALOGID = tGuid

        tString = Nothing
        If dfi.TryGetValueForPropertyAssignment("CODETABLENAME", tString) Then Me.CODETABLENAME = tString

      End Sub

      ''' <summary>
      ''' Writes all four fields with the same boxing pattern as the outer save method, so an empty
      ''' Nullable or a Nothing string reaches SetValueIfNotNull as Nothing.
      ''' </summary>
      Friend Function BuildDataFormItemForSave() As DataFormItem
        Dim dfi As New DataFormItem

        Dim o As Object = Nothing

        o = Me.ID
        dfi.SetValueIfNotNull("ID", o)

        o = Me.DATATYPECODE
        dfi.SetValueIfNotNull("DATATYPECODE", o)

        o = Me.CONSTITUENTSEARCHLISTCATALOGID
        dfi.SetValueIfNotNull("CONSTITUENTSEARCHLISTCATALOGID", o)

        o = Me.CODETABLENAME
        dfi.SetValueIfNotNull("CODETABLENAME", o)

        Return dfi
      End Function

    End Class

  End Class

End Namespace
#End If
