' Loads and saves the address edit form. AddressEditForm builds a DataFormLoadRequest for its spec
' ID, sets the record ID and asks DataFormServices.GetFormData for a typed AddressEditFormData.
' SetValues fills that object from a DataFormItem field by field: MonthDay dates are converted
' from strings, and two nested lists become arrays of nested data-item objects. ToDataFormItem
' goes the other way for saving. DataFormInstanceID returns AddressEditForm.SpecId, tying the data
' back to its form. Option Strict is Off because SetValues reads the nested lists through
' late-bound Items calls.
Option Strict Off
Option Explicit On

Imports Eltelix.DorveTec.WebAPI
Namespace EditForms.Address
''' <summary>
''' Edit form for Addresses.
''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class AddressEditForm

  ''' <summary>
  ''' Private, so the class cannot be instantiated; all members are Shared.
  ''' </summary>
  Private Sub New()
  End sub
	
  Private Shared ReadOnly _specId As Guid
	
  ''' <summary>
  ''' Gets Guid value for the spec ID used by the EditForm.
  ''' </summary>
  Public Shared ReadOnly Property SpecId() As Guid
    get
      return _specId
    End Get
  End Property

  ''' <summary>
  ''' Every request from this class targets _specId, the same ID that AddressEditFormData reports as
  ''' its DataFormInstanceID.
  ''' </summary>
  Public Shared Function CreateLoadRequest (provider as DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
    Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
  End Function
  
  ''' <summary>
  ''' Convenience overload: a fresh load request for this form, with RecordID set to the given ID.
  ''' </summary>
  Public Shared Function LoadData(provider as DorveTecWebServiceProvider, recordID As String) As AddressEditFormData
    Dim request As ServiceProxy.DataFormLoadRequest = CreateLoadRequest (provider)
    
    request.RecordID = recordID
    
    Return LoadData (provider, request)
  End Function
  
  ''' <summary>
  ''' Overload for a request the caller has already prepared; the result type is fixed as
  ''' AddressEditFormData.
  ''' </summary>
  Public Shared Function LoadData(provider as DorveTecWebServiceProvider, request As ServiceProxy.DataFormLoadRequest) As AddressEditFormData
    Return DataFormServices.GetFormData(Of AddressEditFormData)(provider, request)
  End Function
  
End Class 

''' <summary>
''' Data Type for Addresses Edit Form
''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
  Public NotInheritable Class AddressEditFormData
  
  Inherits EditFormData
	
	''' <summary>
	''' Nullable fields stay Nothing until SetValues finds their field or a caller sets them. This
	''' keeps an unset value distinct from False or Guid.Empty.
	''' </summary>
	Dim _ADDRESSTYPECODEID As Guid?
  Dim _ADDRESSBLOCK As String
  Dim _CITY As String
  Dim _STATEID As Guid?
  Dim _POSTCODE As String
  Dim _COUNTRYID As Guid?
  Dim _CART As String
  Dim _DPC As String
  Dim _LOT As String
  ''' <summary>
  ''' STARTDATE and ENDDATE are MonthDay values and take their own conversion paths in SetValues and
  ''' BuildDataFormItemForSave.
  ''' </summary>
  Dim _STARTDATE As MonthDay
  Dim _ENDDATE As MonthDay
  Dim _PRIMARY As Boolean?
  Dim _DONOTMAIL As Boolean?
  Dim _SPOUSENAME As String
  Dim _SPOUSEHASMATCHINGADDRESSES As Boolean?
  Dim _UPDATEMATCHINGSPOUSEADDRESSES As Boolean?
  ''' <summary>
  ''' ZIPLOOKUPCOUNTRIES and MATCHINGHOUSEHOLDMEMBERS are public fields filled only by SetValues.
  ''' BuildDataFormItemForSave does not write them, nor SPOUSENAME, SPOUSEHASMATCHINGADDRESSES,
  ''' ISHOUSEHOLD or ISHOUSEHOLDMEMBER, so changes to these do not reach the saved item.
  ''' </summary>
  Public ZIPLOOKUPCOUNTRIES As ZIPLOOKUPCOUNTRIES_DATAITEM()
  Dim _ISHOUSEHOLD As Boolean?
  Dim _ISHOUSEHOLDMEMBER As Boolean?
  Dim _UPDATEMATCHINGHOUSEHOLDADDRESSES As Boolean?
  Public MATCHINGHOUSEHOLDMEMBERS As MATCHINGHOUSEHOLDMEMBERS_DATAITEM()
	

  Public Sub New()
    ' Passes Nothing to the base as the record ID, giving an object with no record ID and every
    ' property at its default.
    MyBase.new(Nothing)
  End Sub
  
  ''' <summary>
  ''' Populates the data object for this form type with the values from the DataFormLoadReply.
  ''' </summary>
  ''' <param name="reply">The data form reply.</param>
  ''' <param name="request">The data form request.</param>
  Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
    ' The record ID comes from the request, not the reply. A Nothing reply, or one without a
    ' DataFormItem, leaves every property at its default.
    MyBase.New(request.RecordID)
    If (reply IsNot Nothing) AndAlso (reply.DataFormItem IsNot Nothing) Then
      SetValues(reply.DataFormItem)
    End If
  End Sub

  ''' <summary>
  ''' Populates the data object, essentially converting from the DFI.
  ''' </summary>
  ''' <param name="dfi">The data form item.</param>
  Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
    ' A Nothing item is skipped, leaving all properties at their defaults.
    If (dfi IsNot Nothing) Then
      SetValues(dfi)
    End If
  End Sub

  ''' <summary>
  ''' Populates the data form item from the provided XML string.
  ''' </summary>
  ''' <param name="dataFormItemXml">The XML must be convertible to a valid DataFormItem object.</param>
  Public Sub New(ByVal dataFormItemXml As String)
 	   SetValuesFromDataFormItem(dataFormItemXml)
  End Sub

	''' <summary>
  ''' Type of address.
  ''' </summary>
  Public Property ADDRESSTYPECODEID() As System.Nullable(Of Guid)
    Get
      return _ADDRESSTYPECODEID
    End Get
    Set
      _ADDRESSTYPECODEID = value
    End Set
  End Property


	''' <summary>
  ''' Enter the Address here.
  ''' </summary>
  Public Property ADDRESSBLOCK() As String
    Get
      return _ADDRESSBLOCK
    End Get
    Set
      _ADDRESSBLOCK = value
    End Set
  End Property


	''' <summary>
  ''' Enter the City.
  ''' </summary>
  Public Property CITY() As String
    Get
      return _CITY
    End Get
    Set
      _CITY = value
    End Set
  End Property


	''' <summary>
  ''' Select the State.
  ''' </summary>
  Public Property STATEID() As System.Nullable(Of Guid)
    Get
      return _STATEID
    End Get
    Set
      _STATEID = value
    End Set
  End Property


	''' <summary>
  ''' Enter the ZIP code.
  ''' </summary>
  Public Property POSTCODE() As String
    Get
      return _POSTCODE
    End Get
    Set
      _POSTCODE = value
    End Set
  End Property


	''' <summary>
  ''' Enter the Country.
  ''' </summary>
  Public Property COUNTRYID() As System.Nullable(Of Guid)
    Get
      return _COUNTRYID
    End Get
    Set
      _COUNTRYID = value
    End Set
  End Property


	''' <summary>
  ''' Assigned by US Postal Service.
  ''' </summary>
  Public Property CART() As String
    Get
      return _CART
    End Get
    Set
      _CART = value
    End Set
  End Property


	''' <summary>
  ''' Assigned by the US Postal Service.
  ''' </summary>
  Public Property DPC() As String
    Get
      return _DPC
    End Get
    Set
      _DPC = value
    End Set
  End Property


	''' <summary>
  ''' Manually enter the line of travel.
  ''' </summary>
  Public Property LOT() As String
    Get
      return _LOT
    End Get
    Set
      _LOT = value
    End Set
  End Property


	''' <summary>
  ''' Start Date.
  ''' </summary>
  Public Property STARTDATE() As MonthDay
    Get
      return _STARTDATE
    End Get
    Set
      _STARTDATE = value
    End Set
  End Property


	''' <summary>
  ''' End Date.
  ''' </summary>
  Public Property ENDDATE() As MonthDay
    Get
      return _ENDDATE
    End Get
    Set
      _ENDDATE = value
    End Set
  End Property


	''' <summary>
  ''' Shows whether the address is primary.
  ''' </summary>
  Public Property PRIMARY() As System.Nullable(Of Boolean)
    Get
      return _PRIMARY
    End Get
    Set
      _PRIMARY = value
    End Set
  End Property


  ''' <summary>
  ''' Shows whether to do not mail.
  ''' </summary>
  Public Property DONOTMAIL() As System.Nullable(Of Boolean)
    Get
      return _DONOTMAIL
    End Get
    Set
      _DONOTMAIL = value
    End Set
  End Property


  ''' <summary>
  ''' Shows spouse name.
  ''' </summary>
  Public Property SPOUSENAME() As String
    Get
      return _SPOUSENAME
    End Get
    Set
      _SPOUSENAME = value
    End Set
  End Property


  ''' <summary>
  ''' Shows whether spouse has matching address.
  ''' </summary>
  Public Property SPOUSEHASMATCHINGADDRESSES() As System.Nullable(Of Boolean)
    Get
      return _SPOUSEHASMATCHINGADDRESSES
    End Get
    Set
      _SPOUSEHASMATCHINGADDRESSES = value
    End Set
  End Property


  ''' <summary>
  ''' Shows whether the spouse has matching addresses to update.
  ''' </summary>
  Public Property UPDATEMATCHINGSPOUSEADDRESSES() As System.Nullable(Of Boolean)
    Get
      return _UPDATEMATCHINGSPOUSEADDRESSES
    End Get
    Set
      _UPDATEMATCHINGSPOUSEADDRESSES = value
    End Set
  End Property


  ''' <summary>
  ''' Shows whether the address is that of a household.
  ''' </summary>
  Public Property ISHOUSEHOLD() As System.Nullable(Of Boolean)
    Get
      return _ISHOUSEHOLD
    End Get
    Set
      _ISHOUSEHOLD = value
    End Set
  End Property


  ''' <summary>
  ''' Shows whether the address is a household member.
  ''' </summary>
  Public Property ISHOUSEHOLDMEMBER() As System.Nullable(Of Boolean)
    Get
      return _ISHOUSEHOLDMEMBER
    End Get
    Set
      _ISHOUSEHOLDMEMBER = value
    End Set
  End Property


  ''' <summary>
  ''' Shows whether the household member has matching address.
  ''' </summary>
  Public Property UPDATEMATCHINGHOUSEHOLDADDRESSES() As System.Nullable(Of Boolean)
    Get
      return _UPDATEMATCHINGHOUSEHOLDADDRESSES
    End Get
    Set
      _UPDATEMATCHINGHOUSEHOLDADDRESSES = value
    End Set
  End Property


  ''' <summary>
  ''' Returns the form's SpecId, not a per-record value, so every instance of this type reports the
  ''' same ID.
  ''' </summary>
  Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
    Get
      Return AddressEditForm.SpecId
    End Get
  End Property

  ''' <summary>
  ''' Populates the data form item for this form type with the current values in the data object.
  ''' </summary>
  Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
    ' Builds a new item from the current property values on each call.
    Return Me.BuildDataFormItemForSave ()
  End Function

  ''' <summary>
  ''' Populates the data object properties with values from the DFI.
  ''' </summary>
  ''' <param name="dfi">The data form item.</param>
  Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem) 
		
    ' Each block resets its scratch variable, then assigns the property only when
    ' TryGetValueForPropertyAssignment returns True. A field absent from the item therefore leaves
    ' its property as it was: an item holding only CITY changes CITY and nothing else. The resets
    ' keep one field's value from carrying into the next lookup.
    Dim bValToAssign As Boolean
    Dim vValue As Object = Nothing
    Dim dataFormFieldValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
    Dim strValToAssign As String = Nothing
    Dim gValToAssign As Guid = Guid.Empty
    Dim dtValToAssign As DateTime? = Nothing

   
    ' A found Guid is stored into the nullable property, so after a hit ADDRESSTYPECODEID has a
    ' value, never Nothing.
    gValToAssign = Guid.Empty
    If dfi.TryGetValueForPropertyAssignment("ADDRESSTYPECODEID", gValToAssign) Then
      Me.ADDRESSTYPECODEID = gValToAssign
    End If
    
    strValToAssign = Nothing
    If dfi.TryGetValueForPropertyAssignment("ADDRESSBLOCK", strValToAssign) Then
      Me.ADDRESSBLOCK = strValToAssign
    End If
    
    strValToAssign = Nothing
    If dfi.TryGetValueForPropertyAssignment("CITY", strValToAssign) Then
      Me.CITY = strValToAssign
    End If
    
    gValToAssign = Guid.Empty
    If dfi.TryGetValueForPropertyAssignment("STATEID", gValToAssign) Then
      Me.STATEID = gValToAssign
    End If
    
    strValToAssign = Nothing
    If dfi.TryGetValueForPropertyAssignment("POSTCODE", strValToAssign) Then
      Me.POSTCODE = strValToAssign
    End If
    
    gValToAssign = Guid.Empty
    If dfi.TryGetValueForPropertyAssignment("COUNTRYID", gValToAssign) Then
      Me.COUNTRYID = gValToAssign
    End If
    
    strValToAssign = Nothing
    If dfi.TryGetValueForPropertyAssignment("CART", strValToAssign) Then
      Me.CART = strValToAssign
    End If
    
    strValToAssign = Nothing
    If dfi.TryGetValueForPropertyAssignment("DPC", strValToAssign) Then
      Me.DPC = strValToAssign
    End If
    
    strValToAssign = Nothing
    If dfi.TryGetValueForPropertyAssignment("LOT", strValToAssign) Then
      Me.LOT = strValToAssign
    End If
    
    
    vValue = Nothing
    dataFormFieldValue = Nothing
    ' MonthDay fields bypass TryGetValueForPropertyAssignment and read the raw field value. A
    ' String is parsed with DataListStringValueToMonthDay and anything else is cast. Nothing or
    ' DBNull leaves STARTDATE unchanged.
    If dfi.TryGetValue("STARTDATE", dataFormFieldValue) Then
      If (dataFormFieldValue IsNot Nothing) Then
        
        vValue = dataFormFieldValue.Value
        If (vValue IsNot Nothing) AndAlso (vValue IsNot DBNull.Value) Then
          If (TypeOf vValue Is String) Then
            Me.STARTDATE = DataListUtility.DataListStringValueToMonthDay(CStr(vValue))
          Else
            ' With Option Strict Off this cast is checked at run time and throws if the value
            ' cannot be converted to MonthDay.
            Me.STARTDATE = CType(vValue, MonthDay)
          End If
        End If
      End If
    End If
    
    vValue = Nothing
    dataFormFieldValue = Nothing
    ' ENDDATE follows the same conversion rules as STARTDATE.
    If dfi.TryGetValue("ENDDATE", dataFormFieldValue) Then
      If (dataFormFieldValue IsNot Nothing) Then
        
        vValue = dataFormFieldValue.Value
        If (vValue IsNot Nothing) AndAlso (vValue IsNot DBNull.Value) Then
          If (TypeOf vValue Is String) Then
            Me.ENDDATE = DataListUtility.DataListStringValueToMonthDay(CStr(vValue))
          Else
            Me.ENDDATE = CType(vValue, MonthDay)
          End If
        End If
      End If
    End If
    
    ' The False reset matters only when the lookup fails. On success the Boolean is stored into
    ' PRIMARY, so a found field never leaves it Nothing.
    bValToAssign = False
    If dfi.TryGetValueForPropertyAssignment("PRIMARY", bValToAssign) Then
      Me.PRIMARY = bValToAssign
    End If
    
    bValToAssign = False
    If dfi.TryGetValueForPropertyAssignment("DONOTMAIL", bValToAssign) Then
      Me.DONOTMAIL = bValToAssign
    End If
    
    strValToAssign = Nothing
    If dfi.TryGetValueForPropertyAssignment("SPOUSENAME", strValToAssign) Then
      Me.SPOUSENAME = strValToAssign
    End If
    
    bValToAssign = False
    If dfi.TryGetValueForPropertyAssignment("SPOUSEHASMATCHINGADDRESSES", bValToAssign) Then
      Me.SPOUSEHASMATCHINGADDRESSES = bValToAssign
    End If
    
    bValToAssign = False
    If dfi.TryGetValueForPropertyAssignment("UPDATEMATCHINGSPOUSEADDRESSES", bValToAssign) Then
      Me.UPDATEMATCHINGSPOUSEADDRESSES = bValToAssign
    End If
    
    vValue = Nothing
    dataFormFieldValue = Nothing
    ' Nested list: the field value must expose an Items collection of DataFormItems. Each element
    ' becomes a ZIPLOOKUPCOUNTRIES_DATAITEM through its own SetValues, and the results replace the
    ' whole array. If Items is Nothing the previous array stays; an empty Items gives an empty
    ' array.
    If dfi.TryGetValue("ZIPLOOKUPCOUNTRIES", dataFormFieldValue) Then
      If (dataFormFieldValue IsNot Nothing) Then
        vValue = dataFormFieldValue.Value
        If (vValue IsNot Nothing) AndAlso (vValue IsNot DBNull.Value) Then
          
          ' Late-bound member access resolved at run time, which needs Option Strict Off. It
          ' throws if the value has no Items member.
          vValue = vValue.Items
          If (vValue IsNot Nothing) Then
            
            Dim dataItemList As Collections.Generic.List(Of ZIPLOOKUPCOUNTRIES_DATAITEM) _
              = New Collections.Generic.List(Of ZIPLOOKUPCOUNTRIES_DATAITEM)()
            Dim nestedDataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim dataItem As ZIPLOOKUPCOUNTRIES_DATAITEM
            
            ' Each element is converted to DataFormItem as the loop variable is assigned, so an
            ' element of another type raises InvalidCastException.
            For Each nestedDataFormItem In CType(vValue, IEnumerable)
              
              dataItem = New ZIPLOOKUPCOUNTRIES_DATAITEM()
              dataItem.SetValues (nestedDataFormItem)
              
              dataItemList.Add(dataItem)
              
            Next
            
            ' The array keeps the order of Items: three nested items give a three-element array in
            ' the same order.
            vValue = dataItemList.ToArray()
            Me.ZIPLOOKUPCOUNTRIES = CType(vValue, ZIPLOOKUPCOUNTRIES_DATAITEM())
            
          End If
        End If
      End If
    End If
    
    
    bValToAssign = False
    If dfi.TryGetValueForPropertyAssignment("ISHOUSEHOLD", bValToAssign) Then
      Me.ISHOUSEHOLD = bValToAssign
    End If
    
    bValToAssign = False
    If dfi.TryGetValueForPropertyAssignment("ISHOUSEHOLDMEMBER", bValToAssign) Then
      Me.ISHOUSEHOLDMEMBER = bValToAssign
    End If
    
    bValToAssign = False
    If dfi.TryGetValueForPropertyAssignment("UPDATEMATCHINGHOUSEHOLDADDRESSES", bValToAssign) Then
      Me.UPDATEMATCHINGHOUSEHOLDADDRESSES = bValToAssign
    End If
    
    vValue = Nothing
    dataFormFieldValue = Nothing
    ' Same pattern as ZIPLOOKUPCOUNTRIES, producing MATCHINGHOUSEHOLDMEMBERS_DATAITEM objects.
    If dfi.TryGetValue("MATCHINGHOUSEHOLDMEMBERS", dataFormFieldValue) Then
      If (dataFormFieldValue IsNot Nothing) Then
        vValue = dataFormFieldValue.Value
        If (vValue IsNot Nothing) AndAlso (vValue IsNot DBNull.Value) Then
          
          vValue = vValue.Items
          If (vValue IsNot Nothing) Then
            
            Dim dataItemList As Collections.Generic.List(Of MATCHINGHOUSEHOLDMEMBERS_DATAITEM) _
              = New Collections.Generic.List(Of MATCHINGHOUSEHOLDMEMBERS_DATAITEM)()
            Dim nestedDataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim dataItem As MATCHINGHOUSEHOLDMEMBERS_DATAITEM
            
            For Each nestedDataFormItem In CType(vValue, IEnumerable)
              
              dataItem = New MATCHINGHOUSEHOLDMEMBERS_DATAITEM()
              dataItem.SetValues (nestedDataFormItem)
              
              dataItemList.Add(dataItem)
              
            Next
            
            vValue = dataItemList.ToArray()
            Me.MATCHINGHOUSEHOLDMEMBERS = CType(vValue, MATCHINGHOUSEHOLDMEMBERS_DATAITEM())
            
          End If
        End If
      End If
    End If
    
    
  End Sub
  
  ''' <summary>
  ''' Writes the saved fields in a fixed order, each through SetValueIfNotNull under its field name.
  ''' Unlike the list filter builders, it returns the item even when the item holds no values.
  ''' </summary>
  Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
		
    Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
    Dim oValueToSave As Object = Nothing 
    
    oValueToSave = Me.ADDRESSTYPECODEID
    dfi.SetValueIfNotNull("ADDRESSTYPECODEID", oValueToSave)
    
    oValueToSave = Me.ADDRESSBLOCK
    dfi.SetValueIfNotNull("ADDRESSBLOCK", oValueToSave)
    
    oValueToSave = Me.CITY
    dfi.SetValueIfNotNull("CITY", oValueToSave)
    
    oValueToSave = Me.STATEID
    dfi.SetValueIfNotNull("STATEID", oValueToSave)
    
    oValueToSave = Me.POSTCODE
    dfi.SetValueIfNotNull("POSTCODE", oValueToSave)
    
    oValueToSave = Me.COUNTRYID
    dfi.SetValueIfNotNull("COUNTRYID", oValueToSave)
    
    oValueToSave = Me.CART
    dfi.SetValueIfNotNull("CART", oValueToSave)
    
    oValueToSave = Me.DPC
    dfi.SetValueIfNotNull("DPC", oValueToSave)
    
    oValueToSave = Me.LOT
    dfi.SetValueIfNotNull("LOT", oValueToSave)
    
    ' MonthDay values are saved as their storage string, the form that SetValues accepts back
    ' through its String branch.
    oValueToSave = Me.STARTDATE.ToStorageString()
    dfi.SetValueIfNotNull("STARTDATE", oValueToSave)
    
    oValueToSave = Me.ENDDATE.ToStorageString()
    dfi.SetValueIfNotNull("ENDDATE", oValueToSave)
    
    oValueToSave = Me.PRIMARY
    dfi.SetValueIfNotNull("PRIMARY", oValueToSave)
    
    oValueToSave = Me.DONOTMAIL
    dfi.SetValueIfNotNull("DONOTMAIL", oValueToSave)
    
    oValueToSave = Me.UPDATEMATCHINGSPOUSEADDRESSES
    dfi.SetValueIfNotNull("UPDATEMATCHINGSPOUSEADDRESSES", oValueToSave)
    
    oValueToSave = Me.UPDATEMATCHINGHOUSEHOLDADDRESSES
    dfi.SetValueIfNotNull("UPDATEMATCHINGHOUSEHOLDADDRESSES", oValueToSave)
    
    Return dfi
    
  End Function
	
  ''' <summary>
  ''' Populates the data form item for this form type with the provided object data.
  ''' </summary>
  ''' <param name="dataFormItem">A DFI instance containing values to be set into this object.</param>
  Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem) 
	  ' Unlike the DataFormItem constructor, this override calls SetValues without first checking
	  ' the item for Nothing.
	  me.SetValues(dataFormItem)
  End Sub
  
  ''' <summary>
  ''' Data form item for ZIPLOOKUPCOUNTRIES
  ''' </summary>
	Public NotInheritable Class ZIPLOOKUPCOUNTRIES_DATAITEM
		
  Dim _COUNTRYID As Guid?
  Dim _COUNTRYNAME As String
  
   
   ''' <summary>
  ''' Enter the Country.
  ''' </summary>
  Public Property COUNTRYID() As System.Nullable(Of Guid)
    Get
      Return _COUNTRYID
    End Get
    Set
      _COUNTRYID = value
    End Set
  End Property


  ''' <summary>
  ''' Store the name of the country in this field.
  ''' </summary>
  Public Property COUNTRYNAME() As String
    Get
      Return _COUNTRYNAME
    End Get
    Set
      _COUNTRYNAME = value
    End Set
  End Property


    ''' <summary>
    ''' Populates the data object properties with values from the DFI.
    ''' </summary>
    ''' <param name="dfi">The data form item.</param>
	Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
    ' Same lookup pattern as the outer SetValues: a property changes only when its field is found.
    Dim vValue As Object = Nothing
    Dim dataFormFieldValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
    Dim strValToAssign As String = Nothing
    Dim gValToAssign As Guid = Guid.Empty
    Dim dtValToAssign As DateTime? = Nothing
    
    
    ' A found COUNTRYID is stored as a value, never Nothing.
    gValToAssign = Guid.Empty
    If dfi.TryGetValueForPropertyAssignment("COUNTRYID", gValToAssign) Then
      Me.COUNTRYID = gValToAssign
    End If
    
    strValToAssign = Nothing
    If dfi.TryGetValueForPropertyAssignment("COUNTRYNAME", strValToAssign) Then
      Me.COUNTRYNAME = strValToAssign
    End If
    
  End Sub
  
  ''' <summary>
  ''' Builds a nested item from COUNTRYID and COUNTRYNAME, using the same field names that SetValues
  ''' reads.
  ''' </summary>
  Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
    Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
    Dim oValueToSave As Object = Nothing 
    
    oValueToSave = Me.COUNTRYID
    dfi.SetValueIfNotNull("COUNTRYID", oValueToSave)
    
    oValueToSave = Me.COUNTRYNAME
    dfi.SetValueIfNotNull("COUNTRYNAME", oValueToSave)
    
    Return dfi
    
  End Function
		
  End Class
  
  ''' <summary>
  ''' Data form item for MATCHINGHOUSEHOLDMEMBERS
  ''' </summary>
	Public NotInheritable Class MATCHINGHOUSEHOLDMEMBERS_DATAITEM
		
  Dim _CONSTITUENTID As Guid?
  Dim _NAME As String
  Dim _RELATIONSHIPTOPRIMARY As String
  
   
   ''' <summary>
  ''' This field stores the constituent id.
  ''' </summary>
  Public Property CONSTITUENTID() As System.Nullable(Of Guid)
    Get
      Return _CONSTITUENTID
    End Get
    Set
      _CONSTITUENTID = value
    End Set
  End Property


  ''' <summary>
  ''' This field stores the name of the constituent.
  ''' </summary>
  Public Property NAME() As String
    Get
      Return _NAME
    End Get
    Set
      _NAME = value
    End Set
  End Property


  ''' <summary>
  ''' This field stores the relationship of the constituent to the primary
  ''' </summary>
  Public Property RELATIONSHIPTOPRIMARY() As String
    Get
      Return _RELATIONSHIPTOPRIMARY
    End Get
    Set
      _RELATIONSHIPTOPRIMARY = value
    End Set
  End Property


    ''' <summary>
    ''' Populates the data object properties with values from the DFI.
    ''' </summary>
    ''' <param name="dfi">The data form item.</param>
	Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
    ' Reads CONSTITUENTID, NAME and RELATIONSHIPTOPRIMARY; a field that is not found leaves its
    ' property unchanged.
    Dim vValue As Object = Nothing
    Dim dataFormFieldValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
    Dim strValToAssign As String = Nothing
    Dim gValToAssign As Guid = Guid.Empty
    Dim dtValToAssign As DateTime? = Nothing
    
    
    gValToAssign = Guid.Empty
    If dfi.TryGetValueForPropertyAssignment("CONSTITUENTID", gValToAssign) Then
      Me.CONSTITUENTID = gValToAssign
    End If
    
    strValToAssign = Nothing
    If dfi.TryGetValueForPropertyAssignment("NAME", strValToAssign) Then
      Me.NAME = strValToAssign
    End If
    
    strValToAssign = Nothing
    If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPTOPRIMARY", strValToAssign) Then
      Me.RELATIONSHIPTOPRIMARY = strValToAssign
    End If
    
  End Sub
  
  ''' <summary>
  ''' Mirror of SetValues: writes the three properties under the same field names it reads.
  ''' </summary>
  Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
    Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
    Dim oValueToSave As Object = Nothing 
    
    oValueToSave = Me.CONSTITUENTID
    dfi.SetValueIfNotNull("CONSTITUENTID", oValueToSave)
    
    oValueToSave = Me.NAME
    dfi.SetValueIfNotNull("NAME", oValueToSave)
    
    oValueToSave = Me.RELATIONSHIPTOPRIMARY
    dfi.SetValueIfNotNull("RELATIONSHIPTOPRIMARY", oValueToSave)
    
    Return dfi
    
  End Function
		
  End Class
  
  
End Class
End Namespace
