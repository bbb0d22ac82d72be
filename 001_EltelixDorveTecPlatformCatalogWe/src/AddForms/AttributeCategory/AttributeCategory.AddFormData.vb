' Holds the field values of the attribute category add form and converts them to and from the
' DataFormItem that the web services exchange. Values read from a loaded reply, from a
' DataFormItem, or through the SetValuesFromDataFormItem override are applied by SetValues.
' ToDataFormItem goes the other way and builds a fresh item from the current properties.
' DataFormInstanceID returns the identifier held by AttributeCategoryAddForm, so this data and its
' loader refer to the same form.
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace AddForms.AttributeCategory
  <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class AttributeCategoryAddFormData
    Inherits AddFormData

#Region "Property Constants"
    ''' <summary>
    ''' The numeric values are the codes carried in the DATATYPECODE field, which SetValues reads as
    ''' a Byte and casts, so a stored 7 becomes Fuzzy_Date. AttributeCategoryAddFormCodes lists
    ''' these members in the same order.
    ''' </summary>
    Public Enum DATATYPECODEVALUES
      Text = 0
      Number = 1
      [Date] = 2
      Currency = 3
      YesNo = 4
      Code_Table = 5
      Constituent_Record = 6
      Fuzzy_Date = 7
      Time = 8
      Memo = 9
    End Enum
#End Region

#Region "Private Variables"
    Private _NAME As System.String
    Private _ATTRIBUTERECORDTYPEID As System.Nullable(Of System.Guid)
    ''' <summary>
    ''' Starts as Text, so a new instance reports data type Text when it has never been set.
    ''' </summary>
    Private _DATATYPECODE As AttributeCategoryAddFormData.DATATYPECODEVALUES = AttributeCategoryAddFormData.DATATYPECODEVALUES.Text
    Private _CODETABLECATALOGID As System.Nullable(Of System.Guid)
    ''' <summary>
    ''' Starts as False rather than Nothing, so a fresh instance writes False for this field on save
    ''' unless it is set to Nothing first.
    ''' </summary>
    Private _ONLYALLOWONEPERRECORD As System.Nullable(Of System.Boolean) = False
    Private _CONSTITUENTSEARCHLISTCATALOGID As System.Nullable(Of System.Guid)
    Private _ATTRIBUTEGROUPCODEID As System.Nullable(Of System.Guid)
#End Region

#Region "Constructors"
    Public Sub New()
    End Sub

    ''' <summary>
    ''' A missing reply, or a reply with no DataFormItem, leaves every field at its default instead
    ''' of failing.
    ''' </summary>
    Friend Sub New(reply As DataFormLoadReply, request As DataFormLoadRequest)
      If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
        SetValues(reply.DataFormItem)
      End If
    End Sub

    Public Sub New(dfi As DataFormItem)
      SetValues(dfi)
    End Sub

    ''' <summary>
    ''' The XML string goes to the base class method for parsing, not straight to SetValues.
    ''' </summary>
    Public Sub New(dataFormItemXml As String)
      MyBase.SetValuesFromDataFormItem(dataFormItemXml)
    End Sub
#End Region

#Region "Public Properties"
    Public Property NAME As System.String
      Get
        Return _NAME
      End Get
      Set(value As System.String)
        _NAME = value
      End Set
    End Property

    Public Property ATTRIBUTERECORDTYPEID As System.Nullable(Of System.Guid)
      Get
        Return _ATTRIBUTERECORDTYPEID
      End Get
      Set(value As System.Nullable(Of System.Guid))
        _ATTRIBUTERECORDTYPEID = value
      End Set
    End Property

    Public Property DATATYPECODE As AttributeCategoryAddFormData.DATATYPECODEVALUES
      Get
        Return _DATATYPECODE
      End Get
      Set(value As AttributeCategoryAddFormData.DATATYPECODEVALUES)
        _DATATYPECODE = value
      End Set
    End Property

    Public Property CODETABLECATALOGID As System.Nullable(Of System.Guid)
      Get
        Return _CODETABLECATALOGID
      End Get
      Set(value As System.Nullable(Of System.Guid))
        _CODETABLECATALOGID = value
      End Set
    End Property

    Public Property ONLYALLOWONEPERRECORD As System.Nullable(Of System.Boolean)
      Get
        Return _ONLYALLOWONEPERRECORD
      End Get
      Set(value As System.Nullable(Of System.Boolean))
        _ONLYALLOWONEPERRECORD = value
      End Set
    End Property

    Public Property CONSTITUENTSEARCHLISTCATALOGID As System.Nullable(Of System.Guid)
      Get
        Return _CONSTITUENTSEARCHLISTCATALOGID
      End Get
      Set(value As System.Nullable(Of System.Guid))
        _CONSTITUENTSEARCHLISTCATALOGID = value
      End Set
    End Property

    Public Property ATTRIBUTEGROUPCODEID As System.Nullable(Of System.Guid)
      Get
        Return _ATTRIBUTEGROUPCODEID
      End Get
      Set(value As System.Nullable(Of System.Guid))
        _ATTRIBUTEGROUPCODEID = value
      End Set
    End Property

    ''' <summary>
    ''' Returns AttributeCategoryAddForm.SpecId, the same identifier the loader uses to request this
    ''' form.
    ''' </summary>
    Public Overrides ReadOnly Property DataFormInstanceID As Guid
      Get
        Return AttributeCategoryAddForm.SpecId
      End Get
    End Property
#End Region

#Region "Public Methods"
    Public Overrides Function ToDataFormItem() As DataFormItem
      Return BuildDataFormItemForSave()
    End Function

    ''' <summary>
    ''' Each field is assigned only when TryGetValueForPropertyAssignment finds it in the item, so
    ''' fields the item lacks keep their current values. Calling this on an existing instance
    ''' therefore merges values rather than replacing them all. A null item changes nothing.
    ''' </summary>
    Friend Sub SetValues(dfi As DataFormItem)
      If dfi Is Nothing Then Return
      
      Dim val As Object = Nothing
      Dim dfv As DataFormFieldValue = Nothing
      Dim str As System.String = Nothing

      str = Nothing
      If dfi.TryGetValueForPropertyAssignment("NAME", str) Then
        NAME = str
      End If
      Dim gui As System.Guid = Nothing
      If dfi.TryGetValueForPropertyAssignment("ATTRIBUTERECORDTYPEID", gui) Then
        ATTRIBUTERECORDTYPEID = gui
      End If
      ' The code is read as a Byte before the cast to the enum; a stored 5, for example, becomes
      ' Code_Table.
      Dim i1 As System.Byte = Nothing
      If dfi.TryGetValueForPropertyAssignment("DATATYPECODE", i1) Then
        DATATYPECODE = CType(i1, Global.Eltelix.DorveTec.Platform.Catalog.WebApiClient.AddForms.AttributeCategory.AttributeCategoryAddFormData.DATATYPECODEVALUES)
      End If
      ' The shared Guid local is reset before each lookup, so every read starts from the same
      ' state.
      gui = Nothing
      If dfi.TryGetValueForPropertyAssignment("CODETABLECATALOGID", gui) Then
        CODETABLECATALOGID = gui
      End If
      Dim bln As Boolean = Nothing
      If dfi.TryGetValueForPropertyAssignment("ONLYALLOWONEPERRECORD", bln) Then
        ONLYALLOWONEPERRECORD = bln
      End If
      gui = Nothing
      If dfi.TryGetValueForPropertyAssignment("CONSTITUENTSEARCHLISTCATALOGID", gui) Then
        CONSTITUENTSEARCHLISTCATALOGID = gui
      End If
      gui = Nothing
      If dfi.TryGetValueForPropertyAssignment("ATTRIBUTEGROUPCODEID", gui) Then
        ATTRIBUTEGROUPCODEID = gui
      End If
    End Sub

    ''' <summary>
    ''' Each call builds a new item. A Nullable with no value boxes to Nothing, so unset Guid fields
    ''' and a Nothing NAME are left out of the item. DATATYPECODE is a plain enum and is never
    ''' Nothing, so it is always written.
    ''' </summary>
    Private Function BuildDataFormItemForSave() As DataFormItem
      Dim dfi As DataFormItem = New DataFormItem
      Dim val As Object = Nothing

      val = NAME
      dfi.SetValueIfNotNull("NAME", val)
      val = ATTRIBUTERECORDTYPEID
      dfi.SetValueIfNotNull("ATTRIBUTERECORDTYPEID", val)
      val = DATATYPECODE
      dfi.SetValueIfNotNull("DATATYPECODE", val)
      val = CODETABLECATALOGID
      dfi.SetValueIfNotNull("CODETABLECATALOGID", val)
      val = ONLYALLOWONEPERRECORD
      dfi.SetValueIfNotNull("ONLYALLOWONEPERRECORD", val)
      val = CONSTITUENTSEARCHLISTCATALOGID
      dfi.SetValueIfNotNull("CONSTITUENTSEARCHLISTCATALOGID", val)
      val = ATTRIBUTEGROUPCODEID
      dfi.SetValueIfNotNull("ATTRIBUTEGROUPCODEID", val)

      Return dfi
    End Function

    ''' <summary>
    ''' Routes the base class entry point to the same SetValues logic used by the constructors.
    ''' </summary>
    Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      Me.SetValues(dataFormItem)
    End Sub
#End Region

  End Class
End Namespace
