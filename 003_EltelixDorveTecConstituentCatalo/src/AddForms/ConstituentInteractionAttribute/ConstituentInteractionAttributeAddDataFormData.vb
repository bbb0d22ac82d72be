Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace AddForms.ConstituentInteractionAttribute
  ''' <summary>
  ''' Holds the interaction attribute add form fields. It fills them from a loaded DataFormItem and
  ''' builds the item sent on save. Every typed value property that is set gets sent, and nothing
  ''' here clears the others when ATTRIBUTECATEGORYID changes.
  ''' </summary>
  <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class ConstituentInteractionAttributeAddDataFormData
    Inherits AddFormData

    ''' <summary>
    ''' BOOLEANVALUE uses this type, so No (0) is its default.
    ''' </summary>
    Public Enum BOOLEANVALUEVALUES
      No = 0
      Yes = 1
    End Enum

    Public Sub New()
      MyBase.New()


    End Sub

    ''' <summary>
    ''' Used with a load reply. A missing reply or DataFormItem leaves every field at its default
    ''' instead of throwing. The request is not read.
    ''' </summary>
    Friend Sub New(ByVal reply As ServiceProxy.DataFormLoadReply, ByVal request As ServiceProxy.DataFormLoadRequest)
      MyBase.New()


      If (Not reply Is Nothing) AndAlso (Not reply.DataFormItem Is Nothing) Then
        SetValues(reply.DataFormItem)
      End If

    End Sub

    ''' <summary>
    ''' SetValues ignores a Nothing item, so passing Nothing gives an empty instance.
    ''' </summary>
    Public Sub New(ByVal dfi As DataFormItem)
      MyBase.New()


      SetValues(dfi)
    End Sub

    ''' <summary>
    ''' Takes the item as XML text and hands it to the base class overload, not to SetValues
    ''' directly.
    ''' </summary>
    Public Sub New(ByVal dataFormItemXml As String)
      MyBase.New()


      SetValuesFromDataFormItem(dataFormItemXml)

    End Sub

    ''' <summary>
    ''' Loaded only. BuildDataFormItemForSave never writes HEADERCAPTION, so changes to it are not
    ''' saved.
    ''' </summary>
    Public Property HEADERCAPTION() As String
      Get
        Return _HEADERCAPTION
      End Get
      Set(ByVal value As String)
        _HEADERCAPTION = value
      End Set
    End Property
    Private _HEADERCAPTION As String
    Public Property ATTRIBUTECATEGORYID() As Guid?
      Get
        Return _ATTRIBUTECATEGORYID
      End Get
      Set(ByVal value As Guid?)
        _ATTRIBUTECATEGORYID = value
      End Set
    End Property
    Private _ATTRIBUTECATEGORYID As Guid?
    Public Property STRINGVALUE() As String
      Get
        Return _STRINGVALUE
      End Get
      Set(ByVal value As String)
        _STRINGVALUE = value
      End Set
    End Property
    Private _STRINGVALUE As String
    Public Property NUMBERVALUE() As Int32?
      Get
        Return _NUMBERVALUE
      End Get
      Set(ByVal value As Int32?)
        _NUMBERVALUE = value
      End Set
    End Property
    Private _NUMBERVALUE As Int32?
    Public Property MONEYVALUE() As Decimal?
      Get
        Return _MONEYVALUE
      End Get
      Set(ByVal value As Decimal?)
        _MONEYVALUE = value
      End Set
    End Property
    Private _MONEYVALUE As Decimal?
    Public Property DATEVALUE() As DateTime?
      Get
        Return _DATEVALUE
      End Get
      Set(ByVal value As DateTime?)
        _DATEVALUE = value
      End Set
    End Property
    Private _DATEVALUE As DateTime?
    ''' <summary>
    ''' Not nullable, so it always holds a value, No when never loaded or set, and it is always sent
    ''' on save.
    ''' </summary>
    Public Property BOOLEANVALUE() As ConstituentInteractionAttributeAddDataFormData.BOOLEANVALUEVALUES
      Get
        Return _BOOLEANVALUE
      End Get
      Set(ByVal value As ConstituentInteractionAttributeAddDataFormData.BOOLEANVALUEVALUES)
        _BOOLEANVALUE = value
      End Set
    End Property
    Private _BOOLEANVALUE As ConstituentInteractionAttributeAddDataFormData.BOOLEANVALUEVALUES
    Public Property CODETABLEVALUE() As Guid?
      Get
        Return _CODETABLEVALUE
      End Get
      Set(ByVal value As Guid?)
        _CODETABLEVALUE = value
      End Set
    End Property
    Private _CODETABLEVALUE As Guid?
    Public Property FUZZYDATEVALUE() As FuzzyDate
      Get
        Return _FUZZYDATEVALUE
      End Get
      Set(ByVal value As FuzzyDate)
        _FUZZYDATEVALUE = value
      End Set
    End Property
    Private _FUZZYDATEVALUE As FuzzyDate
    Public Property CONSTITUENTIDVALUE() As Guid?
      Get
        Return _CONSTITUENTIDVALUE
      End Get
      Set(ByVal value As Guid?)
        _CONSTITUENTIDVALUE = value
      End Set
    End Property
    Private _CONSTITUENTIDVALUE As Guid?
    Public Property HOURMINUTEVALUE() As HourMinute
      Get
        Return _HOURMINUTEVALUE
      End Get
      Set(ByVal value As HourMinute)
        _HOURMINUTEVALUE = value
      End Set
    End Property
    Private _HOURMINUTEVALUE As HourMinute
    Public Property MEMOVALUE() As String
      Get
        Return _MEMOVALUE
      End Get
      Set(ByVal value As String)
        _MEMOVALUE = value
      End Set
    End Property
    Private _MEMOVALUE As String
    ''' <summary>
    ''' A public field, not a property. It is filled only when the loaded item has an
    ''' ATTRIBUTECATEGORIES collection, and it is never sent on save.
    ''' </summary>
    Public ATTRIBUTECATEGORIES As ATTRIBUTECATEGORIES_DATAITEM()
    Public Property COMMENT() As String
      Get
        Return _COMMENT
      End Get
      Set(ByVal value As String)
        _COMMENT = value
      End Set
    End Property
    Private _COMMENT As String
    Public Property STARTDATE() As DateTime?
      Get
        Return _STARTDATE
      End Get
      Set(ByVal value As DateTime?)
        _STARTDATE = value
      End Set
    End Property
    Private _STARTDATE As DateTime?
    Public Property ENDDATE() As DateTime?
      Get
        Return _ENDDATE
      End Get
      Set(ByVal value As DateTime?)
        _ENDDATE = value
      End Set
    End Property
    Private _ENDDATE As DateTime?
    ''' <summary>
    ''' Loaded only. BuildDataFormItemForSave leaves RECORDTYPESTRING out.
    ''' </summary>
    Public Property RECORDTYPESTRING() As String
      Get
        Return _RECORDTYPESTRING
      End Get
      Set(ByVal value As String)
        _RECORDTYPESTRING = value
      End Set
    End Property
    Private _RECORDTYPESTRING As String
    Public Property CURRENCYID() As Guid?
      Get
        Return _CURRENCYID
      End Get
      Set(ByVal value As Guid?)
        _CURRENCYID = value
      End Set
    End Property
    Private _CURRENCYID As Guid?
    ''' <summary>
    ''' TRANSACTIONCURRENCYID and BASECURRENCYID are loaded but never saved. Only CURRENCYID is
    ''' written back.
    ''' </summary>
    Public Property TRANSACTIONCURRENCYID() As Guid?
      Get
        Return _TRANSACTIONCURRENCYID
      End Get
      Set(ByVal value As Guid?)
        _TRANSACTIONCURRENCYID = value
      End Set
    End Property
    Private _TRANSACTIONCURRENCYID As Guid?
    Public Property BASECURRENCYID() As Guid?
      Get
        Return _BASECURRENCYID
      End Get
      Set(ByVal value As Guid?)
        _BASECURRENCYID = value
      End Set
    End Property
    Private _BASECURRENCYID As Guid?

    ''' <summary>
    ''' Must equal ConstituentInteractionAttributeAddDataForm.SpecId, the form this data belongs to.
    ''' </summary>
    Public Overrides ReadOnly Property DataFormInstanceID() As Guid
      Get
        Return ConstituentInteractionAttributeAddDataForm.SpecId
      End Get
    End Property

    Public Overrides Function ToDataFormItem() As DataFormItem
      Return Me.BuildDataFormItemForSave()
    End Function

    ''' <summary>
    ''' One row of the attribute category list loaded with the form. It carries the category ID, a
    ''' data type code, a search list catalog ID and a code table name.
    ''' </summary>
    Public NotInheritable Class ATTRIBUTECATEGORIES_DATAITEM


      Public Property ID() As Guid?
        Get
          Return _ID
        End Get
        Set(ByVal value As Guid?)
          _ID = value
        End Set
      End Property
      Private _ID As Guid?
      Public Property DATATYPECODE() As Int32?
        Get
          Return _DATATYPECODE
        End Get
        Set(ByVal value As Int32?)
          _DATATYPECODE = value
        End Set
      End Property
      Private _DATATYPECODE As Int32?
      Public Property CONSTITUENTSEARCHLISTCATALOGID() As Guid?
        Get
          Return _CONSTITUENTSEARCHLISTCATALOGID
        End Get
        Set(ByVal value As Guid?)
          _CONSTITUENTSEARCHLISTCATALOGID = value
        End Set
      End Property
      Private _CONSTITUENTSEARCHLISTCATALOGID As Guid?
      Public Property CODETABLENAME() As String
        Get
          Return _CODETABLENAME
        End Get
        Set(ByVal value As String)
          _CODETABLENAME = value
        End Set
      End Property
      Private _CODETABLENAME As String

      ''' <summary>
      ''' A Nothing dfi changes nothing. Fields absent from the item keep their current value.
      ''' </summary>
      Friend Sub SetValues(ByVal dfi As DataFormItem)
        Dim tempObj As Object = Nothing
        Dim tempDfBase As DataFormFieldValue = Nothing
        Dim strVal As String = Nothing
        Dim idVal As Guid

        If Not dfi Is Nothing Then

          tempDfBase = Nothing
          strVal = Nothing

          idVal = Guid.Empty
          If dfi.TryGetValueForPropertyAssignment("ID", idVal) Then
            Me.ID = idVal
          End If

          tempObj = Nothing : tempDfBase = Nothing
          ' The code may come as text or as a typed value. Text is parsed by DataListUtility, and
          ' anything else is converted on assignment. Nothing and DBNull are skipped, so the
          ' property keeps its prior value.
          If dfi.TryGetValue("DATATYPECODE", tempDfBase) Then
            If Not tempDfBase Is Nothing Then
              tempObj = tempDfBase.Value
              If Not tempObj Is Nothing AndAlso (Not tempObj Is DBNull.Value) Then
                If TypeOf (tempObj) Is System.String Then
                  Me.DATATYPECODE = DataListUtility.DataListStringValueToInt(CStr(tempObj))
                Else
                  Me.DATATYPECODE = tempObj
                End If
              End If
            End If
          End If

          idVal = Guid.Empty
          If dfi.TryGetValueForPropertyAssignment("CONSTITUENTSEARCHLISTCATALOGID", idVal) Then
            Me.CONSTITUENTSEARCHLISTCATALOGID = idVal
          End If

          strVal = Nothing
          If dfi.TryGetValueForPropertyAssignment("CODETABLENAME", strVal) Then
            Me.CODETABLENAME = strVal
          End If

        End If
      End Sub

      ''' <summary>
      ''' Properties that are Nothing are left out of the item rather than written as null fields.
      ''' </summary>
      Friend Function BuildDataFormItemForSave() As DataFormItem
        Dim retVal As New DataFormItem
        Dim tempObj As Object = Nothing
        'ID: If it has a value, then regardless of the current data state of the form, include this value 
        'in the data used to save
        tempObj = Me.ID
        retVal.SetValueIfNotNull("ID", tempObj)

        'DATATYPECODE: If it has a value, then regardless of the current data state of the form, include this value 
        'in the data used to save
        tempObj = Me.DATATYPECODE
        retVal.SetValueIfNotNull("DATATYPECODE", tempObj)

        'CONSTITUENTSEARCHLISTCATALOGID: If it has a value, then regardless of the current data state of the form, include this value 
        'in the data used to save
        tempObj = Me.CONSTITUENTSEARCHLISTCATALOGID
        retVal.SetValueIfNotNull("CONSTITUENTSEARCHLISTCATALOGID", tempObj)

        'CODETABLENAME: If it has a value, then regardless of the current data state of the form, include this value 
        'in the data used to save
        tempObj = Me.CODETABLENAME
        retVal.SetValueIfNotNull("CODETABLENAME", tempObj)

        Return retVal
      End Function
    End Class


    ''' <summary>
    ''' Writes the savable fields and leaves out any that are Nothing. HEADERCAPTION,
    ''' ATTRIBUTECATEGORIES, RECORDTYPESTRING, TRANSACTIONCURRENCYID and BASECURRENCYID are never
    ''' written.
    ''' </summary>
    Private Function BuildDataFormItemForSave() As DataFormItem
      Dim retVal As New DataFormItem
      Dim tempObj As Object = Nothing
      'ATTRIBUTECATEGORYID: If it has a value, then regardless of the current data state of the form, include this value 
      'in the data used to save
      tempObj = Me.ATTRIBUTECATEGORYID
      retVal.SetValueIfNotNull("ATTRIBUTECATEGORYID", tempObj)

      'STRINGVALUE: If it has a value, then regardless of the current data state of the form, include this value 
      'in the data used to save
      tempObj = Me.STRINGVALUE
      retVal.SetValueIfNotNull("STRINGVALUE", tempObj)

      'NUMBERVALUE: If it has a value, then regardless of the current data state of the form, include this value 
      'in the data used to save
      tempObj = Me.NUMBERVALUE
      retVal.SetValueIfNotNull("NUMBERVALUE", tempObj)

      'MONEYVALUE: If it has a value, then regardless of the current data state of the form, include this value 
      'in the data used to save
      tempObj = Me.MONEYVALUE
      retVal.SetValueIfNotNull("MONEYVALUE", tempObj)

      'DATEVALUE: If it has a value, then regardless of the current data state of the form, include this value 
      'in the data used to save
      tempObj = Me.DATEVALUE
      retVal.SetValueIfNotNull("DATEVALUE", tempObj)

      'BOOLEANVALUE: If it has a value, then regardless of the current data state of the form, include this value 
      'in the data used to save
      tempObj = Me.BOOLEANVALUE
      ' BOOLEANVALUE is a boxed enum and is never Nothing, so this always adds the field.
      retVal.SetValueIfNotNull("BOOLEANVALUE", tempObj)

      'CODETABLEVALUE: If it has a value, then regardless of the current data state of the form, include this value 
      'in the data used to save
      tempObj = Me.CODETABLEVALUE
      retVal.SetValueIfNotNull("CODETABLEVALUE", tempObj)

      'FUZZYDATEVALUE: If it has a value, then regardless of the current data state of the form, include this value 
      'in the data used to save
      tempObj = Me.FUZZYDATEVALUE.ToStorageString
      ' The value sent is the storage string, not the FuzzyDate itself. HOURMINUTEVALUE below is
      ' handled the same way.
      retVal.SetValueIfNotNull("FUZZYDATEVALUE", tempObj)

      'CONSTITUENTIDVALUE: If it has a value, then regardless of the current data state of the form, include this value 
      'in the data used to save
      tempObj = Me.CONSTITUENTIDVALUE
      retVal.SetValueIfNotNull("CONSTITUENTIDVALUE", tempObj)

      'HOURMINUTEVALUE: If it has a value, then regardless of the current data state of the form, include this value 
      'in the data used to save
      tempObj = Me.HOURMINUTEVALUE.ToStorageString
      retVal.SetValueIfNotNull("HOURMINUTEVALUE", tempObj)

      'MEMOVALUE: If it has a value, then regardless of the current data state of the form, include this value 
      'in the data used to save
      tempObj = Me.MEMOVALUE
      retVal.SetValueIfNotNull("MEMOVALUE", tempObj)

      'COMMENT: If it has a value, then regardless of the current data state of the form, include this value 
      'in the data used to save
      tempObj = Me.COMMENT
      retVal.SetValueIfNotNull("COMMENT", tempObj)

      'STARTDATE: If it has a value, then regardless of the current data state of the form, include this value 
      'in the data used to save
      tempObj = Me.STARTDATE
      retVal.SetValueIfNotNull("STARTDATE", tempObj)

      'ENDDATE: If it has a value, then regardless of the current data state of the form, include this value 
      'in the data used to save
      tempObj = Me.ENDDATE
      retVal.SetValueIfNotNull("ENDDATE", tempObj)

      'CURRENCYID: If it has a value, then regardless of the current data state of the form, include this value 
      'in the data used to save
      tempObj = Me.CURRENCYID
      retVal.SetValueIfNotNull("CURRENCYID", tempObj)


      Return retVal
    End Function

    ''' <summary>
    ''' Copies each field found in the item onto this instance. A Nothing dfi changes nothing, and
    ''' fields absent from the item keep their current value.
    ''' </summary>
    Friend Sub SetValues(ByVal dfi As DataFormItem)
      Dim tempObj As Object = Nothing
      Dim tempDfBase As DataFormFieldValue = Nothing
      Dim strVal As String = Nothing
      Dim idVal As Guid
      Dim dtVal As DateTime?
      Dim bVal As Byte

      If Not dfi Is Nothing Then

        tempObj = Nothing
        tempDfBase = Nothing
        strVal = Nothing

        strVal = Nothing
        If dfi.TryGetValueForPropertyAssignment("HEADERCAPTION", strVal) Then
          Me.HEADERCAPTION = strVal
        End If


        idVal = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("ATTRIBUTECATEGORYID", idVal) Then
          Me.ATTRIBUTECATEGORYID = idVal
        End If


        strVal = Nothing
        If dfi.TryGetValueForPropertyAssignment("STRINGVALUE", strVal) Then
          Me.STRINGVALUE = strVal
        End If

        tempObj = Nothing : tempDfBase = Nothing
        ' NUMBERVALUE may come as text or as a typed value. Text goes through DataListUtility, and
        ' anything else is converted on assignment. Nothing and DBNull leave the property
        ' unchanged.
        If dfi.TryGetValue("NUMBERVALUE", tempDfBase) Then
          If Not tempDfBase Is Nothing Then
            tempObj = tempDfBase.Value
            If Not tempObj Is Nothing AndAlso (Not tempObj Is DBNull.Value) Then
              If TypeOf (tempObj) Is System.String Then
                Me.NUMBERVALUE = DataListUtility.DataListStringValueToInt(CStr(tempObj))
              Else
                Me.NUMBERVALUE = tempObj
              End If
            End If
          End If
        End If

        tempObj = Nothing : tempDfBase = Nothing
        ' Same rule as NUMBERVALUE, except that text is parsed as a decimal.
        If dfi.TryGetValue("MONEYVALUE", tempDfBase) Then
          If Not tempDfBase Is Nothing Then
            tempObj = tempDfBase.Value
            If Not tempObj Is Nothing AndAlso (Not tempObj Is DBNull.Value) Then
              If TypeOf (tempObj) Is System.String Then
                Me.MONEYVALUE = DataListUtility.DataListStringValueToDec(CStr(tempObj))
              Else
                Me.MONEYVALUE = tempObj
              End If
            End If
          End If
        End If

        ' dtVal is shared by DATEVALUE, STARTDATE and ENDDATE and is not reset between them. Each
        ' property is assigned only when its own lookup succeeds.
        If dfi.TryGetValueForPropertyAssignment("DATEVALUE", dtVal) Then
          Me.DATEVALUE = dtVal
        End If


        bVal = Nothing
        ' The form carries the flag as a Byte, and the assignment converts it to
        ' BOOLEANVALUEVALUES. For example, 1 becomes Yes.
        If dfi.TryGetValueForPropertyAssignment("BOOLEANVALUE", bVal) Then
          Me.BOOLEANVALUE = bVal
        End If


        idVal = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("CODETABLEVALUE", idVal) Then
          Me.CODETABLEVALUE = idVal
        End If

        tempObj = Nothing : tempDfBase = Nothing
        ' Text is parsed into a FuzzyDate by DataListUtility. A typed value is assigned as is, and
        ' Nothing or DBNull is skipped.
        If dfi.TryGetValue("FUZZYDATEVALUE", tempDfBase) Then
          If Not tempDfBase Is Nothing Then
            tempObj = tempDfBase.Value
            If Not tempObj Is Nothing AndAlso (Not tempObj Is DBNull.Value) Then
              If TypeOf (tempObj) Is System.String Then
                Me.FUZZYDATEVALUE = DataListUtility.DataListStringValueToFuzzyDate(CStr(tempObj))
              Else
                Me.FUZZYDATEVALUE = tempObj
              End If
            End If
          End If
        End If


        idVal = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("CONSTITUENTIDVALUE", idVal) Then
          Me.CONSTITUENTIDVALUE = idVal
        End If

        tempObj = Nothing : tempDfBase = Nothing
        ' Same rule as FUZZYDATEVALUE, with text parsed into an HourMinute.
        If dfi.TryGetValue("HOURMINUTEVALUE", tempDfBase) Then
          If Not tempDfBase Is Nothing Then
            tempObj = tempDfBase.Value
            If Not tempObj Is Nothing AndAlso (Not tempObj Is DBNull.Value) Then
              If TypeOf (tempObj) Is System.String Then
                Me.HOURMINUTEVALUE = DataListUtility.DataListStringValueToHourMinute(CStr(tempObj))
              Else
                Me.HOURMINUTEVALUE = tempObj
              End If
            End If
          End If
        End If


        strVal = Nothing
        If dfi.TryGetValueForPropertyAssignment("MEMOVALUE", strVal) Then
          Me.MEMOVALUE = strVal
        End If

        tempObj = Nothing : tempDfBase = Nothing
        ' The collection's Items are read late-bound. Each child item becomes one
        ' ATTRIBUTECATEGORIES_DATAITEM, in the same order. An empty collection gives an empty
        ' array, and a missing or null one leaves ATTRIBUTECATEGORIES unchanged.
        If dfi.TryGetValue("ATTRIBUTECATEGORIES", tempDfBase) Then
          If Not tempDfBase Is Nothing Then
            tempObj = tempDfBase.Value
            If Not tempObj Is Nothing AndAlso (Not tempObj Is DBNull.Value) Then
              tempObj = tempObj.Items
              Dim attributeCategoriesList As List(Of ATTRIBUTECATEGORIES_DATAITEM)
              If Not tempObj Is Nothing Then
                attributeCategoriesList = New List(Of ATTRIBUTECATEGORIES_DATAITEM)
                Dim attributeCategoriesChildDfi As DataFormItem
                Dim attributeCategoriesChild As ATTRIBUTECATEGORIES_DATAITEM
                ' Each element is converted to DataFormItem, and an element of any other type
                ' throws InvalidCastException.
                For Each attributeCategoriesChildDfi In tempObj

                  attributeCategoriesChild = New ATTRIBUTECATEGORIES_DATAITEM()
                  attributeCategoriesChild.SetValues(attributeCategoriesChildDfi)
                  attributeCategoriesList.Add(attributeCategoriesChild)
                Next

                tempObj = attributeCategoriesList.ToArray
                Me.ATTRIBUTECATEGORIES = tempObj
              End If
            End If
          End If
        End If

        strVal = Nothing
        If dfi.TryGetValueForPropertyAssignment("COMMENT", strVal) Then
          Me.COMMENT = strVal
        End If

        If dfi.TryGetValueForPropertyAssignment("STARTDATE", dtVal) Then
          Me.STARTDATE = dtVal
        End If

        If dfi.TryGetValueForPropertyAssignment("ENDDATE", dtVal) Then
          Me.ENDDATE = dtVal
        End If


        strVal = Nothing
        If dfi.TryGetValueForPropertyAssignment("RECORDTYPESTRING", strVal) Then
          Me.RECORDTYPESTRING = strVal
        End If


        idVal = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("CURRENCYID", idVal) Then
          Me.CURRENCYID = idVal
        End If


        idVal = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("TRANSACTIONCURRENCYID", idVal) Then
          Me.TRANSACTIONCURRENCYID = idVal
        End If


        idVal = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("BASECURRENCYID", idVal) Then
          Me.BASECURRENCYID = idVal
        End If


      End If

    End Sub

    ''' <summary>
    ''' Routes the base class entry point to the same SetValues the constructors use.
    ''' </summary>
    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
      Me.SetValues(dataFormItem)
    End Sub
  End Class
End Namespace
