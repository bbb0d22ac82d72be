Imports System
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace AddForms.InteractionNote
   ''' <summary>
   ''' This class holds the values for the property bag components used by the form.
   ''' </summary>
   <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
   Public NotInheritable Class ConstituentInteractionNoteAddFormData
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
         ' DataFormItem overload.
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

      Private _NOTETYPECODEID As Nullable(Of Guid)
      ''' <summary>
      ''' Gets or sets the NOTETYPECODEID property.
      ''' </summary>
      Public Property NOTETYPECODEID() As Nullable(Of Guid)
         Get
            Return Me._NOTETYPECODEID
         End Get
         Set
            Me._NOTETYPECODEID = value
         End Set
      End Property

      Private _TEXTNOTE As String
      ''' <summary>
      ''' Gets or sets the TEXTNOTE property.
      ''' </summary>
      Public Property TEXTNOTE() As String
         Get
            Return Me._TEXTNOTE
         End Get
         Set
            Me._TEXTNOTE = value
         End Set
      End Property

      Private _HTMLNOTE As String
      ''' <summary>
      ''' Gets or sets the HTMLNOTE property.
      ''' </summary>
      Public Property HTMLNOTE() As String
         Get
            Return Me._HTMLNOTE
         End Get
         Set
            Me._HTMLNOTE = value
         End Set
      End Property

      ''' <summary>
      ''' Implements the abstract method in the base class for accessing the spec id.
      ''' </summary>
      Public Overloads Overrides ReadOnly Property DataFormInstanceID() As Guid
         Get
            ' Ties this data class to ConstituentInteractionNoteAddForm's spec id, not to
            ' InteractionNoteAddForm's.
            Return ConstituentInteractionNoteAddForm.SpecId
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

         ' guidValue is shared by AUTHORID and NOTETYPECODEID, so it is reset before each read.
         guidValue = Guid.Empty
         If dfi.TryGetValueForPropertyAssignment("AUTHORID", guidValue) Then
            Me.AUTHORID = guidValue
         End If

         ' Reset again so the AUTHORID value read above cannot be reused for this field.
         guidValue = Guid.Empty
         If dfi.TryGetValueForPropertyAssignment("NOTETYPECODEID", guidValue) Then
            Me.NOTETYPECODEID = guidValue
         End If

         stringValue = Nothing
         If dfi.TryGetValueForPropertyAssignment("TEXTNOTE", stringValue) Then
            Me.TEXTNOTE = stringValue
         End If

         dataObject = Nothing
         fieldValue = Nothing
         ' HTMLNOTE is read directly from the field value instead of through
         ' TryGetValueForPropertyAssignment. Nothing and DBNull leave HTMLNOTE unchanged, and
         ' non-string values go through CType to String.
         If dfi.TryGetValue("HTMLNOTE", fieldValue) Then
            If fieldValue IsNot Nothing Then
               dataObject = fieldValue.Value
               If dataObject IsNot Nothing AndAlso dataObject IsNot DBNull.Value Then
                  If TypeOf dataObject Is String Then
                     Me.HTMLNOTE = CType(dataObject, String)
                  Else
                     Me.HTMLNOTE = CType(dataObject, String)
                  End If
               End If
            End If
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

         objectValue = Me.NOTETYPECODEID
         returnValue.SetValueIfNotNull("NOTETYPECODEID", objectValue)

         ' TEXTNOTE and HTMLNOTE are passed separately. Either, both or neither may be set.
         objectValue = Me.TEXTNOTE
         returnValue.SetValueIfNotNull("TEXTNOTE", objectValue)

         objectValue = Me.HTMLNOTE
         returnValue.SetValueIfNotNull("HTMLNOTE", objectValue)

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
