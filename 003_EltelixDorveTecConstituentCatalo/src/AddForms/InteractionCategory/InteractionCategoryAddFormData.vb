Imports System
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace AddForms.InteractionCategory
   ''' <summary>
   ''' This class holds the values for the property bag components used by the form.
   ''' </summary>
   <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
   Public NotInheritable Class InteractionCategoryAddFormData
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
         ' A Nothing reply, or a reply without an item, leaves ID and NAME at Nothing and
         ' SORTMETHODCODE at Alpha.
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

      Private _ID As Nullable(Of Guid)
      ''' <summary>
      ''' Gets or sets the ID property.
      ''' </summary>
      Public Property ID() As Nullable(Of Guid)
         Get
            Return Me._ID
         End Get
         Set
            Me._ID = value
         End Set
      End Property

      Private _NAME As String
      ''' <summary>
      ''' Gets or sets the NAME property.
      ''' </summary>
      Public Property NAME() As String
         Get
            Return Me._NAME
         End Get
         Set
            Me._NAME = value
         End Set
      End Property

      ''' <summary>
      ''' Alpha (0) is the default, so a new object, or one loaded from an item without
      ''' SORTMETHODCODE, sends Alpha on save.
      ''' </summary>
      Private _SORTMETHODCODE As SORTMETHODCODEVALUES = SORTMETHODCODEVALUES.Alpha
      ''' <summary>
      ''' Gets or sets the SORTMETHODCODE property.
      ''' </summary>
      Public Property SORTMETHODCODE() As SORTMETHODCODEVALUES
         Get
            Return Me._SORTMETHODCODE
         End Get
         Set
            Me._SORTMETHODCODE = value
         End Set
      End Property

      ''' <summary>
      ''' Abstract Enum of SORTMETHODCODEVALUES
      ''' </summary>
      Public Enum SORTMETHODCODEVALUES As Integer
         ''' <summary>
         ''' Alpha
         ''' </summary>
         Alpha = 0
         ''' <summary>
         ''' User-Defined
         ''' </summary>
         UserDefined = 1
      End Enum

      ''' <summary>
      ''' Implements the abstract method in the base class for accessing the spec id.
      ''' </summary>
      Public Overloads Overrides ReadOnly Property DataFormInstanceID() As Guid
         Get
            ' Ties this data class to InteractionCategoryAddForm's spec id.
            Return InteractionCategoryAddForm.SpecId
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
         ' A Nothing item changes nothing. Each property below is assigned only when its read
         ' succeeds.
         If (dfi Is Nothing) Then
            Return               ' The item was not found in the database.
         End If

         Dim dataObject As Object = Nothing
         Dim fieldValue As DataFormFieldValue = Nothing
         Dim stringValue As String = Nothing
         Dim guidValue As Guid = Nothing
         ' The sort code is read as a Byte. The defined enum values, 0 and 1, both fit.
         Dim enumValue As Byte = Nothing

         ' guidValue is reset so a value from an earlier read is not reused.
         guidValue = Guid.Empty
         If dfi.TryGetValueForPropertyAssignment("ID", guidValue) Then
            Me.ID = guidValue
         End If

         stringValue = Nothing
         If dfi.TryGetValueForPropertyAssignment("NAME", stringValue) Then
            Me.NAME = stringValue
         End If

         enumValue = Nothing
         If dfi.TryGetValueForPropertyAssignment("SORTMETHODCODE", enumValue) Then
            ' CType does not check that the byte is a defined member. For example, 2 becomes
            ' SORTMETHODCODEVALUES value 2, which SORTMETHODCODEVALUES_GetDescription maps to an
            ' empty string.
            Me.SORTMETHODCODE = CType(enumValue, SORTMETHODCODEVALUES)
         End If

      End Sub

      ''' <summary>
      ''' Builds a data form item from the current values in this instance.
      ''' </summary>
      Private Function BuildDataFormItemForSave() As DataFormItem

         Dim returnValue As New DataFormItem()
         Dim objectValue As Object = Nothing

         objectValue = Me.ID
         returnValue.SetValueIfNotNull("ID", objectValue)

         objectValue = Me.NAME
         returnValue.SetValueIfNotNull("NAME", objectValue)

         ' SORTMETHODCODE is not Nullable, so it always boxes to a value and is always passed. ID
         ' and NAME pass Nothing when unset.
         objectValue = Me.SORTMETHODCODE
         returnValue.SetValueIfNotNull("SORTMETHODCODE", objectValue)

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
