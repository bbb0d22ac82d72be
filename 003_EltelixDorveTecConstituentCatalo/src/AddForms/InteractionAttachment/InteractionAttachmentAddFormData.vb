Imports System
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace AddForms.InteractionAttachment
   ''' <summary>
   ''' This class holds the values for the property bag components used by the form.
   ''' </summary>
   <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
   Public NotInheritable Class InteractionAttachmentAddFormData
      Inherits Global.Eltelix.DorveTec.WebAPI.AddFormData

      ''' <summary>
      ''' Default constructor.
      ''' </summary>
      Public Sub New()

      End Sub

      ''' <summary>
      ''' Initializes a FormData object with the values from the load reply.
      ''' </summary>
      Friend Sub New(reply As DataFormLoadReply, request As DataFormLoadRequest)
         ' A Nothing reply, or a reply without an item, leaves every property at its default
         ' instead of failing.
         If (reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing) Then
             SetValues(reply.DataFormItem)
         End If
      End Sub

      ''' <summary>
      ''' Initializes a LoadData object from a data form item.
      ''' </summary>
      ''' <param name="dfi">The DataFormItem to use to populate the class.</param>
      Public Sub New(ByVal dfi As DataFormItem)
         SetValues(dfi)
      End Sub

      ''' <summary>
      ''' Initializes a LoadData object from a data form item XML string.
      ''' </summary>
      ''' <param name="dataFormItemXml">The DataFormItem XML to use to populate the class values.</param>
      Public Sub New(ByVal dataFormItemXml As String)
         ' This goes through the base class overload that takes XML. This class overrides only the
         ' DataFormItem overload of SetValuesFromDataFormItem.
         MyBase.SetValuesFromDataFormItem(dataFormItemXml)
      End Sub

      Private _HEADERCONTENTKEY As String
      ''' <summary>
      ''' Gets or sets the HEADERCONTENTKEY property.
      ''' </summary>
      Public Property HEADERCONTENTKEY() As String
         Get
            Return Me._HEADERCONTENTKEY
         End Get
         Set
            Me._HEADERCONTENTKEY = value
         End Set
      End Property

      Private _TITLE As String
      ''' <summary>
      ''' Gets or sets the TITLE property.
      ''' </summary>
      Public Property TITLE() As String
         Get
            Return Me._TITLE
         End Get
         Set
            Me._TITLE = value
         End Set
      End Property

      Private _DATEENTERED As Nullable(Of DateTime)
      ''' <summary>
      ''' Gets or sets the DATEENTERED property.
      ''' </summary>
      Public Property DATEENTERED() As Nullable(Of DateTime)
         Get
            Return Me._DATEENTERED
         End Get
         Set
            Me._DATEENTERED = value
         End Set
      End Property

      Private _AUTHORID As Nullable(Of Guid)
      ''' <summary>
      ''' Gets or sets the AUTHORID property.
      ''' </summary>
      Public Property AUTHORID() As Nullable(Of Guid)
         Get
            Return Me._AUTHORID
         End Get
         Set
            Me._AUTHORID = value
         End Set
      End Property

      ''' <summary>
      ''' The setter stores the array reference, so changing the array after setting it also changes
      ''' what ToDataFormItem later sends.
      ''' </summary>
      Private _FILE As Byte()
      ''' <summary>
      ''' Gets or sets the FILE property.
      ''' </summary>
      Public Property FILE() As Byte()
         Get
            Return Me._FILE
         End Get
         Set
            Me._FILE = value
         End Set
      End Property

      Private _FILENAME As String
      ''' <summary>
      ''' Gets or sets the FILENAME property.
      ''' </summary>
      Public Property FILENAME() As String
         Get
            Return Me._FILENAME
         End Get
         Set
            Me._FILENAME = value
         End Set
      End Property

      Private _ATTACHMENTTYPECODEID As Nullable(Of Guid)
      ''' <summary>
      ''' Gets or sets the ATTACHMENTTYPECODEID property.
      ''' </summary>
      Public Property ATTACHMENTTYPECODEID() As Nullable(Of Guid)
         Get
            Return Me._ATTACHMENTTYPECODEID
         End Get
         Set
            Me._ATTACHMENTTYPECODEID = value
         End Set
      End Property

      ''' <summary>
      ''' Implements the abstract method in the base class for accessing the spec id.
      ''' </summary>
      Public Overloads Overrides ReadOnly Property DataFormInstanceID() As Guid
         Get
            ' Ties this data class to InteractionAttachmentAddForm's spec id, so the two cannot
            ' drift apart.
            Return InteractionAttachmentAddForm.SpecId
         End Get
      End Property

      ''' <summary>
      ''' Implements the abstract method in the base class.
      ''' </summary>
      Public Overloads Overrides Function ToDataFormItem() As DataFormItem
         Return BuildDataFormItemForSave()
      End Function

      ''' <summary>
      ''' Sets the data class values from the data form item values. This is not part of the public interface, but is
      ''' called from the Load and Save methods.
      ''' </summary>
      Friend Sub SetValues(dfi As DataFormItem)
         ' A Nothing item changes nothing. After this point, each property is assigned only when
         ' its read succeeds; otherwise it keeps its current value.
         If (dfi Is Nothing) Then
            Return               ' The item was not found in the database.
         End If

         Dim dataObject As Object = Nothing
         Dim fieldValue As DataFormFieldValue = Nothing
         Dim stringValue As String = Nothing
         Dim guidValue As Guid = Nothing
         Dim dateTimeValue As DateTime? = Nothing

         stringValue = Nothing
         If dfi.TryGetValueForPropertyAssignment("HEADERCONTENTKEY", stringValue) Then
            Me.HEADERCONTENTKEY = stringValue
         End If

         stringValue = Nothing
         If dfi.TryGetValueForPropertyAssignment("TITLE", stringValue) Then
            Me.TITLE = stringValue
         End If

         If dfi.TryGetValueForPropertyAssignment("DATEENTERED", dateTimeValue) Then
            Me.DATEENTERED = dateTimeValue
         End If

         ' guidValue is shared by every Guid field, so it is reset before each read.
         guidValue = Guid.Empty
         If dfi.TryGetValueForPropertyAssignment("AUTHORID", guidValue) Then
            Me.AUTHORID = guidValue
         End If

         dataObject = Nothing
         fieldValue = Nothing
         ' FILE is read directly from the field value. A String is converted to bytes, and any
         ' other value is cast to a Byte array. Nothing and DBNull leave FILE unchanged.
         If dfi.TryGetValue("FILE", fieldValue) Then
            If fieldValue IsNot Nothing Then
               dataObject = fieldValue.Value
               If dataObject IsNot Nothing AndAlso dataObject IsNot DBNull.Value Then
                  If TypeOf dataObject Is String Then
                     Me.FILE = DataListUtility.DataListStringValueToByteArray(CType(dataObject, String))
                  Else
                     ' A value that is neither String nor Byte array fails this cast with
                     ' InvalidCastException.
                     Me.FILE = CType(dataObject, Byte())
                  End If
               End If
            End If
         End If

         stringValue = Nothing
         If dfi.TryGetValueForPropertyAssignment("FILENAME", stringValue) Then
            Me.FILENAME = stringValue
         End If

         guidValue = Guid.Empty
         If dfi.TryGetValueForPropertyAssignment("ATTACHMENTTYPECODEID", guidValue) Then
            Me.ATTACHMENTTYPECODEID = guidValue
         End If

      End Sub

      ''' <summary>
      ''' Builds a data form item from the current values in this instance.
      ''' </summary>
      Private Function BuildDataFormItemForSave() As DataFormItem

         Dim returnValue As New DataFormItem()
         Dim objectValue As Object = Nothing

         ' HEADERCONTENTKEY is read in SetValues but is never written here, so it does not travel
         ' back on save.
         objectValue = Me.TITLE
         returnValue.SetValueIfNotNull("TITLE", objectValue)

         ' Boxing into Object turns an unset Nullable into Nothing, so unset dates and Guids reach
         ' SetValueIfNotNull the same way as Nothing strings.
         objectValue = Me.DATEENTERED
         returnValue.SetValueIfNotNull("DATEENTERED", objectValue)

         objectValue = Me.AUTHORID
         returnValue.SetValueIfNotNull("AUTHORID", objectValue)

         objectValue = Me.FILE
         returnValue.SetValueIfNotNull("FILE", objectValue)

         objectValue = Me.FILENAME
         returnValue.SetValueIfNotNull("FILENAME", objectValue)

         objectValue = Me.ATTACHMENTTYPECODEID
         returnValue.SetValueIfNotNull("ATTACHMENTTYPECODEID", objectValue)

         Return returnValue
      End Function

      ''' <summary>
      ''' Sets the values from the data form item.
      ''' </summary>
      ''' <param name="dataFormItem">The item from which the values are retrieved.</param>
      Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As DataFormItem)
         Me.SetValues(dataFormItem)
      End Sub

   End Class
End Namespace
