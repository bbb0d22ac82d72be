' Holds the single SQLVIEWSPECXML string of the SQL view spec add form and converts it to and from
' a DataFormItem. Loading goes through SetValues, which copies the value only when the item has
' that key. Saving goes through ToDataFormItem, which builds a fresh item from the property.
' DataFormInstanceID ties this data to the spec id of SQLViewSpecAddDataForm.
Option Strict Off

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace AddForms.SqlView
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class SQLViewSpecAddDataFormData
        Inherits Eltelix.DorveTec.WebAPI.AddFormData
        
        Private _SQLVIEWSPECXML As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' A missing reply, or a reply without a DataFormItem, leaves SQLVIEWSPECXML as Nothing.
        ''' </summary>
        Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
            MyBase.New
            If ((Not (reply) Is Nothing)  _
                        AndAlso (Not (reply.DataFormItem) Is Nothing)) Then
                Me.SetValues(reply.DataFormItem)
            End If
        End Sub
        
        Public Sub New(ByVal dfi As DataFormItem)
            MyBase.New
            Me.SetValues(dfi)
        End Sub
        
        ''' <summary>
        ''' The XML string goes to the base class's string overload rather than being parsed here.
        ''' </summary>
        Public Sub New(ByVal dataFormItemXml As String)
            MyBase.New
            MyBase.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub
        
        Public Property SQLVIEWSPECXML() As String
            Get
                Return Me._SQLVIEWSPECXML
            End Get
            Set
                Me._SQLVIEWSPECXML = value
            End Set
        End Property
        
        Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
            Get
                Return SQLViewSpecAddDataForm.SpecId
            End Get
        End Property
        
        Public Overrides Function ToDataFormItem() As DataFormItem
            Return Me.BuildDataFormItemForSave
        End Function
        
        ''' <summary>
        ''' A null item returns with no change. A failed lookup also leaves the property as it was,
        ''' so an existing value survives loading an item that lacks the key.
        ''' </summary>
        Friend Overloads Sub SetValues(ByVal dfi As DataFormItem)
            If (dfi Is Nothing) Then
                Return
            End If
            Dim objValue As Object = Nothing
            Dim objField As DataFormFieldValue = Nothing
            Dim strValue As String = Nothing
            Dim guidValue As System.Guid
            Dim boolValue As Boolean
            Dim byteValue As Byte
            Dim dfiNetValue As Object
            Dim dtValue As System.Nullable(Of Date)
            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("SQLVIEWSPECXML", strValue) Then
                Me.SQLVIEWSPECXML = strValue
            End If
        End Sub
        
        ''' <summary>
        ''' A new item is built on each call. If SQLVIEWSPECXML is Nothing, that Nothing is what
        ''' SetValueIfNotNull receives.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As DataFormItem
            Dim dfi As DataFormItem = New DataFormItem
            Dim objValue As Object = Nothing
            objValue = Me.SQLVIEWSPECXML
            dfi.SetValueIfNotNull("SQLVIEWSPECXML", objValue)
            Return dfi
        End Function
        
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
            Me.SetValues(dataFormItem)
        End Sub
    End Class
End Namespace
