' Holds the interaction attachment add form's fields, including the file content as a byte array,
' and converts them to and from a DataFormItem. SetValues reads each field by name, and the item
' constructors and SetValuesFromDataFormItem all call it. ToDataFormItem builds a fresh item from
' the properties for saving. The file field is read through a separate path, because its value may
' arrive either as text or as bytes.
Imports Eltelix.DorveTec.XMLTypes
Imports Eltelix.DorveTec.WebApi
Namespace AddForms.ConstituentInteractionAttachment
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentInteractionAttachmentAddFormData
    Inherits Eltelix.DorveTec.WebAPI.AddFormData

    Dim _HEADERCONTENTKEY As String

    Dim _TITLE As String

    Dim _DATEENTERED As System.Nullable(Of System.DateTime)

    Dim _AUTHORID As System.Nullable(Of System.Guid)

    ''' <summary>
    ''' Holds the attachment's bytes; SetValues fills it either from a byte array or from a text
    ''' value converted by DataListUtility.
    ''' </summary>
    Dim _FILE As Byte()

    Dim _FILENAME As String

    Dim _ATTACHMENTTYPECODEID As System.Nullable(Of System.Guid)

    ''' <summary>
    ''' Constructor
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Constructor to assist with loading the data
    ''' </summary>
    ''' <param name="reply">DataFormLoadReply</param>
    ''' <param name="request">DataFormLoadRequest</param>
    Friend Sub New(reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
        ' If the reply or its DataFormItem is missing, every field keeps its default.
        If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
            SetValues(reply.DataFormItem)
        End If
    End Sub

    ''' <summary>
    ''' Constructor from sending DataFormItem
    ''' </summary>
    ''' <param name="dfi">DataFormItem</param>
    Public Sub New(dfi As Global.Eltelix.DorveTec.XMLTypes.DataForms.DataFormItem)
        Me.SetValues(dfi)
    End Sub

    ''' <summary>
    ''' Constructor from datalist item string
    ''' </summary>
    Public Sub New(dataFormItemXml As String)
        ' Here raw XML text goes to the base class instead of straight to SetValues.
        MyBase.SetValuesFromDataFormItem(dataFormItemXml)
        
    End Sub
    Public Property HEADERCONTENTKEY() As String
        Get
            Return _HEADERCONTENTKEY
        End Get
        Set(value As String)
            _HEADERCONTENTKEY = value
        End Set
    End Property
    
    Public Property TITLE() As String
        Get
            Return _TITLE
        End Get
        Set(value As String)
            _TITLE = value
        End Set
    End Property
    
    Public Property DATEENTERED() As System.Nullable(Of System.DateTime)
        Get
            Return _DATEENTERED
        End Get
        Set(value As System.Nullable(Of System.DateTime))
            _DATEENTERED = value
        End Set
    End Property
    
    Public Property AUTHORID() As System.Nullable(Of System.Guid)
        Get
            Return _AUTHORID
        End Get
        Set(value As System.Nullable(Of System.Guid))
            _AUTHORID = value
        End Set
    End Property
    
    Public Property [FILE]() As Byte()
        Get
            Return _FILE
        End Get
        Set(value As Byte())
            _FILE = value
        End Set
    End Property
    
    Public Property FILENAME() As String
        Get
            Return _FILENAME
        End Get
        Set(value As String)
            _FILENAME = value
        End Set
    End Property
    
    Public Property ATTACHMENTTYPECODEID() As System.Nullable(Of System.Guid)
        Get
            Return _ATTACHMENTTYPECODEID
        End Get
        Set(value As System.Nullable(Of System.Guid))
            _ATTACHMENTTYPECODEID = value
        End Set
    End Property
    
    Public Overrides ReadOnly Property DataFormInstanceID As System.Guid
        Get
             ' Returns the spec id of ConstituentInteractionAttachmentAddForm, which ties this
             ' data to that form.
             Return ConstituentInteractionAttachmentAddForm.SpecId
        End Get
    End Property
   
    Public Overrides Function ToDataFormItem() As Global.Eltelix.DorveTec.XMLTypes.DataForms.DataFormItem
        Return BuildDataFormItemForSave()
    End Function

    Friend Sub SetValues(dfi As Eltelix.DorveTec.XMLTypes.DataForms.DataFormItem)
        ' A Nothing item is ignored, and every property keeps its value.
        If (dfi Is Nothing) Then Return
        Dim o As Object = Nothing
        Dim fldval As Eltelix.DorveTec.XMLTypes.DataForms.DataFormFieldValue = Nothing
        Dim s As String = Nothing
        ' g is a plain Guid, so a successful lookup gives AUTHORID or ATTACHMENTTYPECODEID a
        ' value, never an empty Nullable.
        Dim g As Guid = Nothing
        Dim d As DateTime?
        
    s = Nothing
    If dfi.TryGetValueForPropertyAssignment("HEADERCONTENTKEY", s)Then
        Me.HEADERCONTENTKEY = s
    End If
        
    s = Nothing
    If dfi.TryGetValueForPropertyAssignment("TITLE", s)Then
        Me.TITLE = s
    End If
        
    ' A value is stored in the nullable property only when the lookup succeeds, so DATEENTERED
    ' otherwise stays as it was.
    d = Nothing
    If dfi.TryGetValueForPropertyAssignment("DATEENTERED", d)Then
        Me.DATEENTERED = d
    End If
        
    g = Nothing
    If dfi.TryGetValueForPropertyAssignment("AUTHORID", g)Then
        Me.AUTHORID = g
    End If
        
    o = Nothing
    fldval = Nothing
    ' FILE does not use TryGetValueForPropertyAssignment. Instead the raw field value is read and
    ' checked step by step, so a missing field, a Nothing entry, a Nothing value or DBNull all
    ' leave FILE unchanged.
    If dfi.TryGetValue("FILE", fldval) Then
          If fldval IsNot Nothing Then
              o = fldval.Value
              If o IsNot Nothing AndAlso o IsNot DBNull.Value Then
                  ' A text value is turned into bytes by
                  ' DataListUtility.DataListStringValueToByteArray. Any other value is cast
                  ' straight to Byte(), which throws InvalidCastException if the value is not a
                  ' byte array.
                  If TypeOf o Is String  Then
                      Me.FILE = DataListUtility.DataListStringValueToByteArray(CStr(o))
                  Else
                      Me.FILE = CType(o, Byte())
                  End If
              End If
          End If
      End If
        
    s = Nothing
    If dfi.TryGetValueForPropertyAssignment("FILENAME", s)Then
        Me.FILENAME = s
    End If
        
    g = Nothing
    If dfi.TryGetValueForPropertyAssignment("ATTACHMENTTYPECODEID", g)Then
        Me.ATTACHMENTTYPECODEID = g
    End If
        End Sub

    ''' <summary>
    ''' Builds a new item on every call, boxing each property into o and passing it to
    ''' SetValueIfNotNull by field name. An empty Nullable date or Guid, or a Nothing string or
    ''' array, boxes to Nothing.
    ''' </summary>
    Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XMLTypes.DataForms.DataFormItem
        Dim dfi As Eltelix.DorveTec.XMLTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XMLTypes.DataForms.DataFormItem()
        Dim o As Object = Nothing
        
        o = TITLE
        dfi.SetValueIfNotNull("TITLE", o)
        
        o = DATEENTERED
        dfi.SetValueIfNotNull("DATEENTERED", o)
        
        o = AUTHORID
        dfi.SetValueIfNotNull("AUTHORID", o)
        
        o = [FILE]
        dfi.SetValueIfNotNull("FILE", o)
        
        o = FILENAME
        dfi.SetValueIfNotNull("FILENAME", o)
        
        o = ATTACHMENTTYPECODEID
        dfi.SetValueIfNotNull("ATTACHMENTTYPECODEID", o)
        Return dfi
       End Function

    Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As Eltelix.DorveTec.XMLTypes.DataForms.DataFormItem)
        ' Sends the base class's item entry point through the same SetValues used by the item
        ' constructors.
        Me.SetValues(dataFormItem)
    End Sub
    
End Class
End Namespace
