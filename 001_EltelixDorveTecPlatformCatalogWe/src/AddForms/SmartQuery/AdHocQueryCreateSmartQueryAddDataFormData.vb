' Holds the values of an add form that creates a smart query from an ad hoc query, and converts
' them to and from a DataFormItem keyed by field name. Loading runs through SetValues, which every
' constructor that takes input reaches, directly or through SetValuesFromDataFormItem. Saving runs
' through ToDataFormItem, which calls BuildDataFormItemForSave. OUTPUTFIELDS is a collection
' field: each element is an OUTPUTFIELDS_DATAITEM that reads and writes its own child
' DataFormItem, so the outer class only builds or unpacks the array of children.
Option Explicit On

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.DataFormServices
Imports Eltelix.DorveTec.WebAPI.FormData
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.WebAPI.UIDesigner
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace AddForms.SmartQuery

#Region " AdHocQueryCreateSmartQueryAddDataFormData "
  <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class AdHocQueryCreateSmartQueryAddDataFormData
    Inherits WebAPI.AddFormData

    Public OUTPUTFIELDS As OUTPUTFIELDS_DATAITEM()
    Private _PRIMARYKEYFIELD As String
    Private _TYPEID As Nullable(Of Guid)
    Private _TYPE As String
    Private _NAME As String
    Private _DESCRIPTION As String

    Public Sub New()
      MyBase.New()
    End Sub

    ''' <summary>
    ''' Used when a load reply is available; the request argument is not read. A missing reply or a
    ''' reply with no DataFormItem leaves every property at its default.
    ''' </summary>
    Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
      MyBase.New()

      If (reply Is Nothing = False AndAlso reply.DataFormItem Is Nothing = False) Then
        SetValues(reply.DataFormItem)
      End If
    End Sub

    Public Sub New(ByVal dfi As DataFormItem)
      MyBase.New()
      SetValues(dfi)
    End Sub

    ''' <summary>
    ''' Takes serialized item XML instead of a DataFormItem and hands it to
    ''' SetValuesFromDataFormItem rather than calling SetValues directly.
    ''' </summary>
    Public Sub New(ByVal dataFormItemXml As String)
      MyBase.New()
      SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

    Public Property PRIMARYKEYFIELD() As String
      Get
        Return _PRIMARYKEYFIELD
      End Get
      Set(value As String)
        _PRIMARYKEYFIELD = value
      End Set
    End Property

    Public Property TYPEID() As Nullable(Of Guid)
      Get
        Return _TYPEID
      End Get
      Set(value As Nullable(Of Guid))
        _TYPEID = value
      End Set
    End Property

    Public Property TYPE() As String
      Get
        Return _TYPE
      End Get
      Set(value As String)
        _TYPE = value
      End Set
    End Property

    Public Property NAME() As String
      Get
        Return _NAME
      End Get
      Set(value As String)
        _NAME = value
      End Set
    End Property

    Public Property DESCRIPTION() As String
      Get
        Return _DESCRIPTION
      End Get
      Set(value As String)
        _DESCRIPTION = value
      End Set
    End Property

    ''' <summary>
    ''' Ties this data to the spec id exposed by AdHocQueryCreateSmartQueryAddDataForm.
    ''' </summary>
    Public Overrides ReadOnly Property DataFormInstanceID() As Guid
      Get
        Return AdHocQueryCreateSmartQueryAddDataForm.SpecId
      End Get
    End Property

    Public Overrides Function ToDataFormItem() As DataFormItem
      Return BuildDataFormItemForSave()
    End Function

    ''' <summary>
    ''' Each key is looked up on its own, so a key absent from dfi leaves that property's current
    ''' value in place rather than clearing it.
    ''' </summary>
    Friend Sub SetValues(ByVal dfi As DataFormItem)
      If dfi Is Nothing Then Return

      Dim dff_value As DataFormFieldValue
      Dim guidVal As Guid
      Dim strVal As String
      Dim dteVal As Nullable(Of DateTime)
      Dim objVal As Object
      Dim arrayvalue As Object

      'GET Array DF_FIELD_VALUE
      objVal = Nothing
      dff_value = Nothing
      strVal = Nothing
      objVal = Nothing
      dff_value = Nothing
      ' The collection is read as a raw field value, and Items is resolved at run time through
      ' late binding on the Object. Children keep their order, and an empty Items yields a
      ' zero-length array, not Nothing. A Nothing or DBNull value leaves OUTPUTFIELDS unchanged.
      If dfi.TryGetValue("OUTPUTFIELDS", dff_value) = True Then
        If dff_value Is Nothing = False Then
          objVal = dff_value.Value
          If (Not objVal Is Nothing AndAlso objVal Is DBNull.Value = False) Then
            arrayvalue = objVal.Items
            If arrayvalue Is Nothing = False Then
              Dim dataItemList As New List(Of OUTPUTFIELDS_DATAITEM)
              For Each di As DataFormItem In arrayvalue
                Dim dataItem As New OUTPUTFIELDS_DATAITEM()
                dataItem.SetValues(di)
                dataItemList.Add(dataItem)
              Next
              arrayvalue = dataItemList.ToArray
              OUTPUTFIELDS = CType(arrayvalue, OUTPUTFIELDS_DATAITEM())

            End If
          End If
        End If
      End If

      objVal = Nothing
      dff_value = Nothing
      ' Read as a raw field value rather than through property assignment; a non-string value is
      ' converted with CType. Nothing or DBNull leaves the property unchanged.
      If dfi.TryGetValue("PRIMARYKEYFIELD", dff_value) = True Then
        If dff_value Is Nothing = False Then
          objVal = dff_value.Value
          If (Not objVal Is Nothing AndAlso objVal Is DBNull.Value = False) Then
            If TypeOf objVal Is String Then
              PRIMARYKEYFIELD = CType(objVal, String)
            Else
              PRIMARYKEYFIELD = CType(objVal, String)
            End If
          End If
        End If
      End If

      ' When the lookup succeeds, TYPEID becomes a Nullable that holds guidVal. If the key is
      ' absent, TYPEID keeps its earlier value, which is Nothing on a new instance.
      guidVal = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("TYPEID", guidVal) = True Then
        TYPEID = guidVal
      End If

      strVal = Nothing
      If dfi.TryGetValueForPropertyAssignment("TYPE", strVal) = True Then
        TYPE = strVal
      End If

      strVal = Nothing
      If dfi.TryGetValueForPropertyAssignment("NAME", strVal) = True Then
        NAME = strVal
      End If

      strVal = Nothing
      If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", strVal) = True Then
        DESCRIPTION = strVal
      End If

    End Sub

    ''' <summary>
    ''' Writes each property under the same key SetValues reads, so an item built here can be passed
    ''' back to SetValues.
    ''' </summary>
    Private Function BuildDataFormItemForSave() As DataFormItem
      Dim dataFormItem As New DataFormItem()

      Dim objValue As Object = Nothing
      ' Write the array value for OUTPUTFIELDS.
      objValue = Me.OUTPUTFIELDS
      ' When OUTPUTFIELDS is Nothing, objValue stays Nothing and that is what is passed for the
      ' key. Otherwise each element becomes a child DataFormItem, in the same order and count.
      If (Not objValue Is Nothing AndAlso objValue Is DBNull.Value = False) Then
        Dim dfi_items As New List(Of DataFormItem)
        Dim dfi_item As DataFormItem
        For Each item As OUTPUTFIELDS_DATAITEM In DirectCast(objValue, OUTPUTFIELDS_DATAITEM())
          dfi_item = item.BuildDataFormItemForSave()

          dfi_items.Add(dfi_item)
        Next
        objValue = dfi_items.ToArray()
      End If
      dataFormItem.SetValueIfNotNull("OUTPUTFIELDS", objValue)

      objValue = Me.PRIMARYKEYFIELD
      dataFormItem.SetValueIfNotNull("PRIMARYKEYFIELD", objValue)

      ' An empty Nullable(Of Guid) boxes to Nothing, so an unset TYPEID reaches SetValueIfNotNull
      ' as Nothing.
      objValue = Me.TYPEID
      dataFormItem.SetValueIfNotNull("TYPEID", objValue)

      objValue = Me.TYPE
      dataFormItem.SetValueIfNotNull("TYPE", objValue)

      objValue = Me.NAME
      dataFormItem.SetValueIfNotNull("NAME", objValue)

      objValue = Me.DESCRIPTION
      dataFormItem.SetValueIfNotNull("DESCRIPTION", objValue)

      Return dataFormItem
    End Function

    Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As DataFormItem)
      SetValues(dataFormItem)
    End Sub

    ''' <summary>
    ''' One output-field entry of the OUTPUTFIELDS collection. It has its own read and write pair,
    ''' which the outer class calls once per element.
    ''' </summary>
    Public NotInheritable Class OUTPUTFIELDS_DATAITEM

      Private _CAPTION As String
      ''' <summary>
      ''' The enum field is not nullable, so an entry whose TYPE was never set holds Visible (0).
      ''' That value is still written on save.
      ''' </summary>
      Private _TYPE As OUTPUTFIELDS_DATAITEM.TYPEVALUES
      Private _ISFILTER As Nullable(Of Boolean)
      Private _FILTEROPERATOR As String
      Private _COLUMNNAME As String
      Private _PARENTPATH As String

      Public Property CAPTION() As String
        Get
          Return _CAPTION
        End Get
        Set(value As String)
          _CAPTION = value
        End Set
      End Property

      Public Property TYPE() As OUTPUTFIELDS_DATAITEM.TYPEVALUES
        Get
          Return _TYPE
        End Get
        Set(value As OUTPUTFIELDS_DATAITEM.TYPEVALUES)
          _TYPE = value
        End Set
      End Property

      Public Property ISFILTER() As Nullable(Of Boolean)
        Get
          Return _ISFILTER
        End Get
        Set(value As Nullable(Of Boolean))
          _ISFILTER = value
        End Set
      End Property

      Public Property FILTEROPERATOR() As String
        Get
          Return _FILTEROPERATOR
        End Get
        Set(value As String)
          _FILTEROPERATOR = value
        End Set
      End Property

      Public Property COLUMNNAME() As String
        Get
          Return _COLUMNNAME
        End Get
        Set(value As String)
          _COLUMNNAME = value
        End Set
      End Property

      Public Property PARENTPATH() As String
        Get
          Return _PARENTPATH
        End Get
        Set(value As String)
          _PARENTPATH = value
        End Set
      End Property

      Friend Sub SetValues(ByVal dfi As DataFormItem)
        Dim boolvalue As Boolean
        Dim typevalue As Byte
        Dim dff_value As DataFormFieldValue
        Dim strvalue As String
        Dim dtvalue As Nullable(Of Date)
        Dim objValue As Object = Nothing
        dff_value = Nothing
        strvalue = Nothing
        strvalue = Nothing
        If dfi.TryGetValueForPropertyAssignment("CAPTION", strvalue) = True Then
          Me.CAPTION = strvalue
        End If

        ' The stored value is read as a Byte and cast to the enum; for example, 1 becomes Hidden
        ' and 2 becomes None.
        typevalue = 0
        If dfi.TryGetValueForPropertyAssignment("TYPE", typevalue) = True Then
          Me.TYPE = CType(typevalue, OUTPUTFIELDS_DATAITEM.TYPEVALUES)
        End If

        boolvalue = False
        ' On success ISFILTER always gets a non-null Boolean; it stays Nothing only when the key
        ' is missing and it was never set.
        If dfi.TryGetValueForPropertyAssignment("ISFILTER", boolvalue) = True Then
          Me.ISFILTER = boolvalue
        End If


        'USE THE DFI.TRYGETVALUE IF IT IS A FIELD VALUE, AND NOT A PROPERTY ASSUNMPTION
        objValue = Nothing
        dff_value = Nothing
        ' FILTEROPERATOR is read as a raw field value, the same way the outer class reads
        ' PRIMARYKEYFIELD, rather than through TryGetValueForPropertyAssignment.
        If dfi.TryGetValue("FILTEROPERATOR", dff_value) = True Then
          If dff_value Is Nothing = False Then
            objValue = dff_value.Value
            If (Not objValue Is Nothing AndAlso objValue Is DBNull.Value = False) Then
              If TypeOf objValue Is String Then
                Me.FILTEROPERATOR = CType(objValue, String)
              Else
                Me.FILTEROPERATOR = CType(objValue, String)
              End If
            End If
          End If
        End If

        strvalue = Nothing
        If dfi.TryGetValueForPropertyAssignment("COLUMNNAME", strvalue) = True Then
          Me.COLUMNNAME = strvalue
        End If

        strvalue = Nothing
        If dfi.TryGetValueForPropertyAssignment("PARENTPATH", strvalue) = True Then
          Me.PARENTPATH = strvalue
        End If

      End Sub
      ''' <summary>
      ''' Writes the six entry keys under the names SetValues reads. TYPE is always boxed to a
      ''' value, while an unset ISFILTER is passed as Nothing.
      ''' </summary>
      Friend Function BuildDataFormItemForSave() As DataFormItem
        Dim dataFormItem As New DataFormItem()
        Dim objValue As Object = Nothing
        objValue = Me.CAPTION
        dataFormItem.SetValueIfNotNull("CAPTION", objValue)

        objValue = Me.TYPE
        dataFormItem.SetValueIfNotNull("TYPE", objValue)

        objValue = Me.ISFILTER
        dataFormItem.SetValueIfNotNull("ISFILTER", objValue)

        objValue = Me.FILTEROPERATOR
        dataFormItem.SetValueIfNotNull("FILTEROPERATOR", objValue)

        objValue = Me.COLUMNNAME
        dataFormItem.SetValueIfNotNull("COLUMNNAME", objValue)

        objValue = Me.PARENTPATH
        dataFormItem.SetValueIfNotNull("PARENTPATH", objValue)

        Return dataFormItem

      End Function

      ''' <summary>
      ''' The numeric values match the Byte read for TYPE in SetValues, so any renumbering changes
      ''' how stored entries load.
      ''' </summary>
      Public Enum TYPEVALUES
        Visible = 0
        Hidden = 1
        [None] = 2
      End Enum
    End Class
  End Class 'AdHocQueryCreateSmartQueryAddDataFormData

#End Region

End Namespace
