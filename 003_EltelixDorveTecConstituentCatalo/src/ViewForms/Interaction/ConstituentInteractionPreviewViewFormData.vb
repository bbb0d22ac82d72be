' Loads interaction view-form data through a web-service provider and copies the returned field
' values into typed classes. The static form classes hold a fixed spec GUID, which is set once by
' their shared constructors. Each one builds a load request for that GUID, sets a record ID on it
' and passes it to DataFormServices.GetFormData along with the data class to fill. Each data class
' fills itself from a DataFormItem, through a reply constructor, an XML constructor or the
' SetValuesFromDataFormItem override. It reads one named field at a time and changes a member only
' when that read succeeds. Repeating fields become arrays of nested item classes, and each item
' reads its own DataFormItem and can build one back for saving.
Option Explicit On
Option Infer Off

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace ViewForms.Interaction
  ''' <summary>
  ''' Typed result of the interaction preview form: two dates, objective, status, owner, event, type
  ''' and a list of responses. A new instance has every member unset, and only SetValues fills them.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0")> _
  <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1726:TypeNamesShouldNotMatchNamespaces")> _
  Public NotInheritable Class ConstituentInteractionPreviewViewFormData
    Inherits ViewFormData
  
    ''' <summary>
    ''' Leaves every member Nothing, so a caller can fill the instance later through
    ''' SetValuesFromDataFormItem.
    ''' </summary>
    Public Sub New()
      MyBase.New()
    End Sub
  
    ''' <summary>
    ''' Fills the instance only when both the reply and its DataFormItem exist. A null reply, or a
    ''' reply without an item, yields an instance whose members all stay Nothing, and no exception
    ''' is raised.
    ''' </summary>
    Public Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply)
      MyBase.New()
    
      If Not (reply Is Nothing) Then
        If Not (reply.DataFormItem Is Nothing) Then
          Me.SetValues(reply.DataFormItem)
        End If
      End If
    End Sub

    ''' <summary>
    ''' Hands the XML text to the string overload of SetValuesFromDataFormItem, which this class
    ''' does not declare. The DataFormItem override below is the member here that copies fields into
    ''' the properties.
    ''' </summary>
    Public Sub New(ByVal dataFormItemXml As String)
      MyBase.New()
      SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

    ''' <summary>
    ''' Ties this data to its form by returning the preview form's spec ID, so code keyed on
    ''' DataFormInstanceID treats the instance as that form's data.
    ''' </summary>
    Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
      Get
        Return ConstituentInteractionPreviewViewForm.SpecId
      End Get
    End Property
  
    ''' <summary>
    ''' Copies each named field from the item into its member. A member changes only when its read
    ''' reports True. On a reused instance, a field absent from the item therefore keeps its earlier
    ''' value rather than being cleared.
    ''' </summary>
    Friend Sub SetValues(ByVal dfi As DataFormItem)
    
      Dim dfv As DataFormFieldValue = Nothing
      Dim propValue_O As Object = Nothing
      Dim propValue_S As String = Nothing
      
      'Property: EXPECTEDDATE        
      Dim propValue_DT_TEMP As System.Nullable(Of DateTime) = Nothing
      ' Both date fields share one nullable DateTime local. Nullable is a value type, so the
      ' assignment copies the value, and reusing the local for ACTUALDATE does not alter
      ' EXPECTEDDATE.
      If (dfi.TryGetValueForPropertyAssignment("EXPECTEDDATE", propValue_DT_TEMP) = True) Then
        Me.EXPECTEDDATE = propValue_DT_TEMP
      End If
        
      'Property: ACTUALDATE        
      If (dfi.TryGetValueForPropertyAssignment("ACTUALDATE", propValue_DT_TEMP) = True) Then
        Me.ACTUALDATE = propValue_DT_TEMP
      End If
        
      'Property: OBJECTIVE        
      propValue_S = Nothing
      ' Each string field resets the local to Nothing before its read, so every read starts from
      ' the same default.
      If (dfi.TryGetValueForPropertyAssignment("OBJECTIVE", propValue_S) = True) Then
        Me.OBJECTIVE = propValue_S
      End If
        
      'Property: STATUS        
      propValue_S = Nothing
      If (dfi.TryGetValueForPropertyAssignment("STATUS", propValue_S) = True) Then
        Me.STATUS = propValue_S
      End If
        
      'Property: RESPONSES      
      propValue_O = Nothing
      dfv = Nothing
      ' RESPONSES is a repeating field read as a raw value. The block goes on only when
      ' TryGetValue succeeds and the value is neither Nothing nor DBNull; otherwise RESPONSES
      ' keeps whatever it held before.
      If (dfi.TryGetValue("RESPONSES", dfv) = True) Then
        If Not (dfv Is Nothing) Then
          propValue_O = dfv.Value
          If Not (propValue_O Is Nothing) AndAlso Not (propValue_O Is System.DBNull.Value) Then
            ' Items is reached by late binding on an Object and resolved at run time, so the
            ' stored value must expose an Items member or this line throws.
            propValue_O = propValue_O.Items
            If Not propValue_O Is Nothing Then
              Dim subItemList As List(Of RESPONSES_DATAITEM) = New List(Of RESPONSES_DATAITEM)
              Dim subItem As RESPONSES_DATAITEM
              ' The For Each control variable casts every element to DataFormItem, and each
              ' element becomes one RESPONSES_DATAITEM filled by its own SetValues, in the same
              ' order. For example, two sub-items give a two-element array, and an empty Items
              ' collection gives a zero-length array rather than Nothing.
              For Each subItemDFI As DataFormItem In DirectCast(propValue_O, System.Collections.IEnumerable)
                subItem = New RESPONSES_DATAITEM()
                subItem.SetValues(subItemDFI)
                subItemList.Add(subItem)
              Next
              propValue_O = subItemList.ToArray()
              ' RESPONSES is a public array field, not a property. It is replaced wholesale here,
              ' never merged with its earlier contents.
              Me.RESPONSES = DirectCast(propValue_O, RESPONSES_DATAITEM())
            End If
          End If
        End If
      End If
        
      'Property: OWNER        
      propValue_S = Nothing
      If (dfi.TryGetValueForPropertyAssignment("OWNER", propValue_S) = True) Then
        Me.OWNER = propValue_S
      End If
        
      'Property: EVENT        
      propValue_S = Nothing
      If (dfi.TryGetValueForPropertyAssignment("EVENT", propValue_S) = True) Then
        ' EVENT and TYPE are Visual Basic keywords, so the brackets only escape the names; the
        ' stored values are ordinary strings.
        Me.[EVENT] = propValue_S
      End If
        
      'Property: TYPE        
      propValue_S = Nothing
      If (dfi.TryGetValueForPropertyAssignment("TYPE", propValue_S) = True) Then
        Me.[TYPE] = propValue_S
      End If
    End Sub
    
    ''' <summary>
    ''' Forwards to SetValues, so loading through the base-class member and through the reply
    ''' constructor run the same field copy.
    ''' </summary>
    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
      Me.SetValues(dataFormItem)
    End Sub
      
    Public Property EXPECTEDDATE As System.Nullable(Of DateTime)
    
    Public Property ACTUALDATE As System.Nullable(Of DateTime)
    
    Public Property OBJECTIVE As String
    
    Public Property STATUS As String
    
    ''' <summary>
    ''' Stays Nothing until SetValues finds a RESPONSES value that is neither Nothing nor DBNull and
    ''' whose Items is not Nothing.
    ''' </summary>
    Public RESPONSES() As RESPONSES_DATAITEM

    Public Property OWNER As String
    
    Public Property [EVENT] As String
    
    Public Property [TYPE] As String
    
    ''' <summary>
    ''' One row of the RESPONSES list. It is filled from its own DataFormItem and can build a fresh
    ''' item back from its three members for saving.
    ''' </summary>
    <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1726:TypeNamesShouldNotMatchNamespaces")> _
    Public NotInheritable Class RESPONSES_DATAITEM
    
      Public Property [DATE] As System.Nullable(Of DateTime)
      
      Public Property [RESPONSECATEGORY] As String
      
      Public Property [RESPONSEID] As String
      
      ''' <summary>
      ''' Reads DataFormFieldValues from the passed DataFormItem and 
      ''' assigns the property values from the DataFormFieldValues.
      ''' </summary>
      ''' <param name="dfi">The DataFormItem that contains the values to be assigned to the properties.</param>
      Friend Sub SetValues(ByVal dfi As DataFormItem)
      
        Dim dfv As DataFormFieldValue = Nothing
        Dim propValue_O As Object = Nothing
        
        'Property: [DATE]        
        Dim propValue_DT_TEMP As System.Nullable(Of DateTime) = Nothing
        If (dfi.TryGetValueForPropertyAssignment("DATE", propValue_DT_TEMP) = True) Then
          Me.[DATE] = propValue_DT_TEMP
        End If
          
        'Property: [RESPONSECATEGORY]        
        propValue_O = Nothing
        dfv = Nothing
        ' Unlike the top-level string fields, this one reads the raw field value and converts it
        ' with CType. A value of another type goes through the run-time String conversion, which
        ' throws for types that have none.
        If (dfi.TryGetValue("RESPONSECATEGORY", dfv) = True) Then
          If Not (dfv Is Nothing) Then
            propValue_O = dfv.Value
            If Not (propValue_O Is Nothing) AndAlso Not (propValue_O Is System.DBNull.Value) Then
              If TypeOf propValue_O Is String Then
                Me.[RESPONSECATEGORY] = CType(propValue_O, String)
              Else
                Me.[RESPONSECATEGORY] = CType(propValue_O, String)
              End If
            End If
          End If
        End If
          
        'Property: [RESPONSEID]        
        propValue_O = Nothing
        dfv = Nothing
        ' RESPONSEID follows the same raw read as RESPONSECATEGORY, so a missing, Nothing or
        ' DBNull value leaves the property unchanged.
        If (dfi.TryGetValue("RESPONSEID", dfv) = True) Then
          If Not (dfv Is Nothing) Then
            propValue_O = dfv.Value
            If Not (propValue_O Is Nothing) AndAlso Not (propValue_O Is System.DBNull.Value) Then
              If TypeOf propValue_O Is String Then
                Me.[RESPONSEID] = CType(propValue_O, String)
              Else
                Me.[RESPONSEID] = CType(propValue_O, String)
              End If
            End If
          End If
        End If
      End Sub
      
      ''' <summary>
      ''' Reverses SetValues by writing each member into a new DataFormItem. Every value passes
      ''' through an Object local, and a Nullable(Of DateTime) without a value boxes to Nothing. An
      ''' unset DATE therefore reaches SetValueIfNotNull as Nothing, the same as an unset string.
      ''' </summary>
      Friend Function BuildDataFormItemForSave() As DataFormItem
      
        Dim returnDFI As DataFormItem = New DataFormItem()
        Dim valueToAdd As Object = Nothing
        
        'Property: [DATE] System.Nullable(Of DateTime)
        valueToAdd = Me.[DATE]
        returnDFI.SetValueIfNotNull("DATE", valueToAdd)
            
        'Property: [RESPONSECATEGORY] String
        valueToAdd = Me.[RESPONSECATEGORY]
        returnDFI.SetValueIfNotNull("RESPONSECATEGORY", valueToAdd)
          
        'Property: [RESPONSEID] String
        valueToAdd = Me.[RESPONSEID]
        returnDFI.SetValueIfNotNull("RESPONSEID", valueToAdd)
          
        Return returnDFI
      End Function
    End Class

  End Class

  ''' <summary>
  ''' Static entry point for the batch interaction view form. The private constructor means the
  ''' class is used only through its Shared members.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0")> _
  <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1726:TypeNamesShouldNotMatchNamespaces")> _
  Public NotInheritable Class InteractionBatchViewForm
  
    Private Sub New()
      MyBase.New()
    End Sub
  
    ''' <summary>
    ''' Assigned once by the shared constructor, which runs before any Shared member of the class is
    ''' first used, and read-only after that.
    ''' </summary>
    Private Shared ReadOnly _specId As System.Guid
  
    Shared Sub New()
      _specId = New System.Guid("{D7F4BF4B-4961-4e01-B2AC-E1208EAC3C1A}")
    End Sub

    Public Shared ReadOnly Property SpecId() As System.Guid
      Get
        Return _specId
      End Get
    End Property
  
    ''' <summary>
    ''' Produces a load request bound to this form's spec ID. A caller may set further fields on it
    ''' and pass it to the request overload of LoadData.
    ''' </summary>
    Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
      Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
    End Function

    ''' <summary>
    ''' Checks the record ID before any request is built. It then sets that ID on a new request from
    ''' CreateRequest and defers to the request overload, so both overloads end in the same
    ''' GetFormData call.
    ''' </summary>
    Public Shared Overloads Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As InteractionBatchViewFormData
      DataFormServices.ValidateRecordId(recordId)
    
      Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateRequest(provider)
      request.RecordID = recordId
      Return LoadData(provider, request)
    End Function

    Public Shared Overloads Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As InteractionBatchViewFormData
      ' The type argument tells GetFormData which data class to return, here
      ' InteractionBatchViewFormData.
      Return DataFormServices.GetFormData(Of InteractionBatchViewFormData)(provider, request)
    End Function

  End Class

  ''' <summary>
  ''' Typed result of the batch view form: constituent, type, fundraiser, event, category,
  ''' subcategory and time-zone IDs, along with dates, times, status, comment, and participant and
  ''' site lists.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0")> _
  <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1726:TypeNamesShouldNotMatchNamespaces")> _
  Public NotInheritable Class InteractionBatchViewFormData
    Inherits ViewFormData
  
    Public Sub New()
      MyBase.New()
    End Sub
  
    ''' <summary>
    ''' Applies the same null guards as the preview class, so a missing reply or item leaves every
    ''' member Nothing.
    ''' </summary>
    Public Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply)
      MyBase.New()
    
      If Not (reply Is Nothing) Then
        If Not (reply.DataFormItem Is Nothing) Then
          Me.SetValues(reply.DataFormItem)
        End If
      End If
    End Sub

    Public Sub New(ByVal dataFormItemXml As String)
      MyBase.New()
      SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

    ''' <summary>
    ''' Returns InteractionBatchViewForm.SpecId, which links this data class to the loader declared
    ''' above it.
    ''' </summary>
    Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
      Get
        Return InteractionBatchViewForm.SpecId
      End Get
    End Property
  
    ''' <summary>
    ''' Fills members field by field in declaration order. An exception partway through leaves
    ''' earlier members assigned and later ones untouched.
    ''' </summary>
    Friend Sub SetValues(ByVal dfi As DataFormItem)
    
      Dim dfv As DataFormFieldValue = Nothing
      Dim propValue_O As Object = Nothing
      Dim propValue_S As String = Nothing
      Dim propValue_GUID As System.Guid = Guid.Empty
      Dim propValue_BY As Byte
      
      'Property: CONSTITUENTID        
      If (dfi.TryGetValueForPropertyAssignment("CONSTITUENTID", propValue_GUID) = True) Then
        ' propValue_GUID is a plain Guid, so a successful read always stores a Nullable(Of Guid)
        ' that has a value, Guid.Empty included. The property stays Nothing only when the read
        ' reports False.
        Me.CONSTITUENTID = propValue_GUID
      End If
        
      'Property: CONSTITUENTNAME        
      propValue_S = Nothing
      If (dfi.TryGetValueForPropertyAssignment("CONSTITUENTNAME", propValue_S) = True) Then
        Me.CONSTITUENTNAME = propValue_S
      End If
        
      'Property: CUSTOMIDENTIFIER        
      propValue_S = Nothing
      If (dfi.TryGetValueForPropertyAssignment("CUSTOMIDENTIFIER", propValue_S) = True) Then
        Me.CUSTOMIDENTIFIER = propValue_S
      End If
        
      'Property: INTERACTIONTYPECODEID        
      propValue_GUID = Guid.Empty
      If (dfi.TryGetValueForPropertyAssignment("INTERACTIONTYPECODEID", propValue_GUID) = True) Then
        Me.INTERACTIONTYPECODEID = propValue_GUID
      End If
        
      'Property: OBJECTIVE        
      propValue_S = Nothing
      If (dfi.TryGetValueForPropertyAssignment("OBJECTIVE", propValue_S) = True) Then
        Me.OBJECTIVE = propValue_S
      End If
        
      'Property: FUNDRAISERID        
      propValue_GUID = Guid.Empty
      If (dfi.TryGetValueForPropertyAssignment("FUNDRAISERID", propValue_GUID) = True) Then
        Me.FUNDRAISERID = propValue_GUID
      End If
        
      'Property: EXPECTEDDATE        
      Dim propValue_DT_TEMP As System.Nullable(Of DateTime) = Nothing
      If (dfi.TryGetValueForPropertyAssignment("EXPECTEDDATE", propValue_DT_TEMP) = True) Then
        Me.EXPECTEDDATE = propValue_DT_TEMP
      End If
        
      'Property: ACTUALDATE        
      If (dfi.TryGetValueForPropertyAssignment("ACTUALDATE", propValue_DT_TEMP) = True) Then
        Me.ACTUALDATE = propValue_DT_TEMP
      End If
        
      'Property: STATUSCODE        
      propValue_BY = 0
      If (dfi.TryGetValueForPropertyAssignment("STATUSCODE", propValue_BY) = True) Then
        ' STATUSCODE likewise reads into a non-nullable Byte reset to 0, so after a successful
        ' read HasValue is True even when the code is 0.
        Me.STATUSCODE = propValue_BY
      End If
        
      'Property: COMMENT        
      propValue_S = Nothing
      If (dfi.TryGetValueForPropertyAssignment("COMMENT", propValue_S) = True) Then
        Me.COMMENT = propValue_S
      End If
        
      'Property: EVENTID        
      propValue_GUID = Guid.Empty
      If (dfi.TryGetValueForPropertyAssignment("EVENTID", propValue_GUID) = True) Then
        Me.EVENTID = propValue_GUID
      End If
        
      'Property: PARTICIPANTS      
      propValue_O = Nothing
      dfv = Nothing
      ' PARTICIPANTS is built the same way as a repeating list: an empty Items collection gives an
      ' empty array, while a missing, Nothing or DBNull value leaves the field untouched.
      If (dfi.TryGetValue("PARTICIPANTS", dfv) = True) Then
        If Not (dfv Is Nothing) Then
          propValue_O = dfv.Value
          If Not (propValue_O Is Nothing) AndAlso Not (propValue_O Is System.DBNull.Value) Then
            propValue_O = propValue_O.Items
            If Not propValue_O Is Nothing Then
              Dim subItemList As List(Of PARTICIPANTS_DATAITEM) = New List(Of PARTICIPANTS_DATAITEM)
              Dim subItem As PARTICIPANTS_DATAITEM
              For Each subItemDFI As DataFormItem In DirectCast(propValue_O, System.Collections.IEnumerable)
                subItem = New PARTICIPANTS_DATAITEM()
                subItem.SetValues(subItemDFI)
                subItemList.Add(subItem)
              Next
              propValue_O = subItemList.ToArray()
              Me.PARTICIPANTS = DirectCast(propValue_O, PARTICIPANTS_DATAITEM())
            End If
          End If
        End If
      End If
        
      'Property: INTERACTIONCATEGORYID        
      propValue_GUID = Guid.Empty
      If (dfi.TryGetValueForPropertyAssignment("INTERACTIONCATEGORYID", propValue_GUID) = True) Then
        Me.INTERACTIONCATEGORYID = propValue_GUID
      End If
        
      'Property: INTERACTIONSUBCATEGORYID        
      propValue_GUID = Guid.Empty
      If (dfi.TryGetValueForPropertyAssignment("INTERACTIONSUBCATEGORYID", propValue_GUID) = True) Then
        Me.INTERACTIONSUBCATEGORYID = propValue_GUID
      End If
        
      'Property: SITES      
      propValue_O = Nothing
      dfv = Nothing
      ' Builds SITES_DATAITEM rows in source order, each filled by its own SetValues, and replaces
      ' the whole SITES array.
      If (dfi.TryGetValue("SITES", dfv) = True) Then
        If Not (dfv Is Nothing) Then
          propValue_O = dfv.Value
          If Not (propValue_O Is Nothing) AndAlso Not (propValue_O Is System.DBNull.Value) Then
            propValue_O = propValue_O.Items
            If Not propValue_O Is Nothing Then
              Dim subItemList As List(Of SITES_DATAITEM) = New List(Of SITES_DATAITEM)
              Dim subItem As SITES_DATAITEM
              For Each subItemDFI As DataFormItem In DirectCast(propValue_O, System.Collections.IEnumerable)
                subItem = New SITES_DATAITEM()
                subItem.SetValues(subItemDFI)
                subItemList.Add(subItem)
              Next
              propValue_O = subItemList.ToArray()
              Me.SITES = DirectCast(propValue_O, SITES_DATAITEM())
            End If
          End If
        End If
      End If
        
      'Property: EXPECTEDSTARTTIME      
      propValue_O = Nothing
      dfv = Nothing
      If (dfi.TryGetValue("EXPECTEDSTARTTIME", dfv) = True) Then
        If Not (dfv Is Nothing) Then
          propValue_O = dfv.Value
          If Not (propValue_O Is Nothing) AndAlso Not (propValue_O Is System.DBNull.Value) Then
            If TypeOf propValue_O Is String Then
              ' Time fields arrive either as a string, parsed by
              ' DataListUtility.DataListStringValueToHourMinute, or as an HourMinute already.
              ' DirectCast accepts only an HourMinute, so any other type throws
              ' InvalidCastException and stops SetValues before the later fields are read.
              Me.EXPECTEDSTARTTIME = DataListUtility.DataListStringValueToHourMinute(CType(propValue_O, String))
            Else
              Me.EXPECTEDSTARTTIME = DirectCast(propValue_O, HourMinute)
            End If
          End If
        End If
      End If
        
      'Property: EXPECTEDENDTIME      
      propValue_O = Nothing
      dfv = Nothing
      If (dfi.TryGetValue("EXPECTEDENDTIME", dfv) = True) Then
        If Not (dfv Is Nothing) Then
          propValue_O = dfv.Value
          If Not (propValue_O Is Nothing) AndAlso Not (propValue_O Is System.DBNull.Value) Then
            If TypeOf propValue_O Is String Then
              Me.EXPECTEDENDTIME = DataListUtility.DataListStringValueToHourMinute(CType(propValue_O, String))
            Else
              Me.EXPECTEDENDTIME = DirectCast(propValue_O, HourMinute)
            End If
          End If
        End If
      End If
        
      'Property: TIMEZONEENTRYID        
      propValue_GUID = Guid.Empty
      If (dfi.TryGetValueForPropertyAssignment("TIMEZONEENTRYID", propValue_GUID) = True) Then
        Me.TIMEZONEENTRYID = propValue_GUID
      End If
        
      'Property: ACTUALSTARTTIME      
      propValue_O = Nothing
      dfv = Nothing
      ' The actual start and end times repeat the expected-time conversion. Each field is
      ' converted on its own, so an unset actual time does not affect the expected times read
      ' above.
      If (dfi.TryGetValue("ACTUALSTARTTIME", dfv) = True) Then
        If Not (dfv Is Nothing) Then
          propValue_O = dfv.Value
          If Not (propValue_O Is Nothing) AndAlso Not (propValue_O Is System.DBNull.Value) Then
            If TypeOf propValue_O Is String Then
              Me.ACTUALSTARTTIME = DataListUtility.DataListStringValueToHourMinute(CType(propValue_O, String))
            Else
              Me.ACTUALSTARTTIME = DirectCast(propValue_O, HourMinute)
            End If
          End If
        End If
      End If
        
      'Property: ACTUALENDTIME      
      propValue_O = Nothing
      dfv = Nothing
      If (dfi.TryGetValue("ACTUALENDTIME", dfv) = True) Then
        If Not (dfv Is Nothing) Then
          propValue_O = dfv.Value
          If Not (propValue_O Is Nothing) AndAlso Not (propValue_O Is System.DBNull.Value) Then
            If TypeOf propValue_O Is String Then
              Me.ACTUALENDTIME = DataListUtility.DataListStringValueToHourMinute(CType(propValue_O, String))
            Else
              Me.ACTUALENDTIME = DirectCast(propValue_O, HourMinute)
            End If
          End If
        End If
      End If
    End Sub
    
    ''' <summary>
    ''' Forwards to SetValues, the same single copy path the reply constructor uses.
    ''' </summary>
    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
      Me.SetValues(dataFormItem)
    End Sub
      
    Public Property CONSTITUENTID As System.Nullable(Of Guid)
    
    Public Property CONSTITUENTNAME As String
    
    Public Property CUSTOMIDENTIFIER As String
    
    Public Property INTERACTIONTYPECODEID As System.Nullable(Of Guid)
    
    Public Property OBJECTIVE As String
    
    Public Property FUNDRAISERID As System.Nullable(Of Guid)
    
    Public Property EXPECTEDDATE As System.Nullable(Of DateTime)
    
    Public Property ACTUALDATE As System.Nullable(Of DateTime)
    
    Public Property STATUSCODE As System.Nullable(Of Byte)
    
    Public Property COMMENT As String
    
    Public Property EVENTID As System.Nullable(Of Guid)
    
    ''' <summary>
    ''' PARTICIPANTS and SITES are public array fields, not properties. SetValues replaces each
    ''' whole array and never appends to it.
    ''' </summary>
    Public PARTICIPANTS() As PARTICIPANTS_DATAITEM

    Public Property INTERACTIONCATEGORYID As System.Nullable(Of Guid)
    
    Public Property INTERACTIONSUBCATEGORYID As System.Nullable(Of Guid)
    
    Public SITES() As SITES_DATAITEM

    Public Property EXPECTEDSTARTTIME As HourMinute
    
    Public Property EXPECTEDENDTIME As HourMinute
    
    Public Property TIMEZONEENTRYID As System.Nullable(Of Guid)
    
    Public Property ACTUALSTARTTIME As HourMinute
    
    Public Property ACTUALENDTIME As HourMinute
    
    ''' <summary>
    ''' One participant row holding two nullable GUIDs, which SetValues reads and
    ''' BuildDataFormItemForSave writes back.
    ''' </summary>
    <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1726:TypeNamesShouldNotMatchNamespaces")> _
    Public NotInheritable Class PARTICIPANTS_DATAITEM
    
      Public Property [ID] As System.Nullable(Of Guid)
      
      Public Property [CONSTITUENTID] As System.Nullable(Of Guid)
      
      ''' <summary>
      ''' Reads DataFormFieldValues from the passed DataFormItem and 
      ''' assigns the property values from the DataFormFieldValues.
      ''' </summary>
      ''' <param name="dfi">The DataFormItem that contains the values to be assigned to the properties.</param>
      Friend Sub SetValues(ByVal dfi As DataFormItem)
      
        Dim dfv As DataFormFieldValue = Nothing
        Dim propValue_O As Object = Nothing
        Dim propValue_GUID As System.Guid = Guid.Empty
        
        'Property: [ID]        
        If (dfi.TryGetValueForPropertyAssignment("ID", propValue_GUID) = True) Then
          Me.[ID] = propValue_GUID
        End If
          
        'Property: [CONSTITUENTID]        
        propValue_GUID = Guid.Empty
        If (dfi.TryGetValueForPropertyAssignment("CONSTITUENTID", propValue_GUID) = True) Then
          Me.[CONSTITUENTID] = propValue_GUID
        End If
      End Sub
      
      ''' <summary>
      ''' Reverses SetValues. A Nullable(Of Guid) without a value boxes to Nothing in valueToAdd, so
      ''' an unset ID reaches SetValueIfNotNull as Nothing.
      ''' </summary>
      Friend Function BuildDataFormItemForSave() As DataFormItem
      
        Dim returnDFI As DataFormItem = New DataFormItem()
        Dim valueToAdd As Object = Nothing
        
        'Property: [ID] System.Nullable(Of Guid)
        valueToAdd = Me.[ID]
        returnDFI.SetValueIfNotNull("ID", valueToAdd)
            
        'Property: [CONSTITUENTID] System.Nullable(Of Guid)
        valueToAdd = Me.[CONSTITUENTID]
        returnDFI.SetValueIfNotNull("CONSTITUENTID", valueToAdd)
          
        Return returnDFI
      End Function
    End Class

    ''' <summary>
    ''' One site row that follows the same pattern as PARTICIPANTS_DATAITEM, with SITEID in place of
    ''' CONSTITUENTID. Because it reads through a non-nullable Guid, any successful read leaves the
    ''' property with a value.
    ''' </summary>
    <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1726:TypeNamesShouldNotMatchNamespaces")> _
    Public NotInheritable Class SITES_DATAITEM
    
      Public Property [ID] As System.Nullable(Of Guid)
      
      Public Property [SITEID] As System.Nullable(Of Guid)
      
      ''' <summary>
      ''' Reads DataFormFieldValues from the passed DataFormItem and 
      ''' assigns the property values from the DataFormFieldValues.
      ''' </summary>
      ''' <param name="dfi">The DataFormItem that contains the values to be assigned to the properties.</param>
      Friend Sub SetValues(ByVal dfi As DataFormItem)
      
        Dim dfv As DataFormFieldValue = Nothing
        Dim propValue_O As Object = Nothing
        Dim propValue_GUID As System.Guid = Guid.Empty
        
        'Property: [ID]        
        If (dfi.TryGetValueForPropertyAssignment("ID", propValue_GUID) = True) Then
          Me.[ID] = propValue_GUID
        End If
          
        'Property: [SITEID]        
        propValue_GUID = Guid.Empty
        If (dfi.TryGetValueForPropertyAssignment("SITEID", propValue_GUID) = True) Then
          Me.[SITEID] = propValue_GUID
        End If
      End Sub
      
      Friend Function BuildDataFormItemForSave() As DataFormItem
      
        Dim returnDFI As DataFormItem = New DataFormItem()
        Dim valueToAdd As Object = Nothing
        
        'Property: [ID] System.Nullable(Of Guid)
        valueToAdd = Me.[ID]
        returnDFI.SetValueIfNotNull("ID", valueToAdd)
            
        'Property: [SITEID] System.Nullable(Of Guid)
        valueToAdd = Me.[SITEID]
        returnDFI.SetValueIfNotNull("SITEID", valueToAdd)
          
        Return returnDFI
      End Function
    End Class

  End Class

  ''' <summary>
  ''' Static loader for the interaction detail form. It works like InteractionBatchViewForm but uses
  ''' its own spec ID and returns InteractionDetailViewFormData.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0")> _
  <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1726:TypeNamesShouldNotMatchNamespaces")> _
  Public NotInheritable Class InteractionDetailViewForm
  
    Private Sub New()
      MyBase.New()
    End Sub
  
    Private Shared ReadOnly _specId As System.Guid
  
    Shared Sub New()
      _specId = New System.Guid("{A7528E62-5823-42af-AAFA-B9632A98BE5F}")
    End Sub

    Public Shared ReadOnly Property SpecId() As System.Guid
      Get
        Return _specId
      End Get
    End Property
  
    Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
      Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
    End Function

    ''' <summary>
    ''' Checks the record ID, sets it on a fresh request from CreateRequest and defers to the
    ''' request overload. Both overloads therefore reach GetFormData with a request tied to this
    ''' form's spec ID.
    ''' </summary>
    Public Shared Overloads Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As InteractionDetailViewFormData
      DataFormServices.ValidateRecordId(recordId)
    
      Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateRequest(provider)
      request.RecordID = recordId
      Return LoadData(provider, request)
    End Function

    Public Shared Overloads Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As InteractionDetailViewFormData
      Return DataFormServices.GetFormData(Of InteractionDetailViewFormData)(provider, request)
    End Function

  End Class

End Namespace
