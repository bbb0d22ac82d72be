' Holds the fields of the state add form and converts them to and from a DataFormItem. SetValues
' copies each key the item supplies into its property; it is reached from the constructors and
' from SetValuesFromDataFormItem. ToDataFormItem builds a fresh item for saving.
' DataFormInstanceID links the data to the spec id of StateAddForm.
Option Strict Off

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace AddForms.State
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class StateAddFormData
        Inherits Eltelix.DorveTec.WebAPI.AddFormData
        
        Private _DESCRIPTION As String
        
        Private _ABBREVIATION As String
        
        ''' <summary>
        ''' Starts as False, so a loaded item without an INACTIVE entry leaves the flag False rather
        ''' than Nothing.
        ''' </summary>
        Private _INACTIVE As System.Nullable(Of Boolean) = CType(false,Boolean)
        
        Private _COUNTRYID As System.Nullable(Of System.Guid)
        
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' A missing reply or DataFormItem leaves every field at its declared default, INACTIVE
        ''' included.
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
        
        Public Sub New(ByVal dataFormItemXml As String)
            MyBase.New
            MyBase.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub
        
        Public Property DESCRIPTION() As String
            Get
                Return Me._DESCRIPTION
            End Get
            Set
                Me._DESCRIPTION = value
            End Set
        End Property
        
        Public Property ABBREVIATION() As String
            Get
                Return Me._ABBREVIATION
            End Get
            Set
                Me._ABBREVIATION = value
            End Set
        End Property
        
        Public Property INACTIVE() As System.Nullable(Of Boolean)
            Get
                Return Me._INACTIVE
            End Get
            Set
                Me._INACTIVE = value
            End Set
        End Property
        
        Public Property COUNTRYID() As System.Nullable(Of System.Guid)
            Get
                Return Me._COUNTRYID
            End Get
            Set
                Me._COUNTRYID = value
            End Set
        End Property
        
        Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
            Get
                Return StateAddForm.SpecId
            End Get
        End Property
        
        Public Overrides Function ToDataFormItem() As DataFormItem
            Return Me.BuildDataFormItemForSave
        End Function
        
        ''' <summary>
        ''' Null input returns at once. Otherwise a failed lookup leaves its property unchanged, so
        ''' loading a partial item overwrites only the keys it holds.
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
            If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", strValue) Then
                Me.DESCRIPTION = strValue
            End If
            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("ABBREVIATION", strValue) Then
                Me.ABBREVIATION = strValue
            End If
            ' Example: with no INACTIVE key the property stays False; with True in the item it
            ' becomes True.
            boolValue = false
            If dfi.TryGetValueForPropertyAssignment("INACTIVE", boolValue) Then
                Me.INACTIVE = boolValue
            End If
            guidValue = System.Guid.Empty
            ' A successful lookup stores the Guid into the nullable property, giving it a value.
            If dfi.TryGetValueForPropertyAssignment("COUNTRYID", guidValue) Then
                Me.COUNTRYID = guidValue
            End If
        End Sub
        
        ''' <summary>
        ''' Builds a new item from the current properties in a fixed order. An unset nullable
        ''' property boxes to Nothing before it reaches SetValueIfNotNull.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As DataFormItem
            Dim dfi As DataFormItem = New DataFormItem
            Dim objValue As Object = Nothing
            objValue = Me.DESCRIPTION
            dfi.SetValueIfNotNull("DESCRIPTION", objValue)
            objValue = Me.ABBREVIATION
            dfi.SetValueIfNotNull("ABBREVIATION", objValue)
            objValue = Me.INACTIVE
            dfi.SetValueIfNotNull("INACTIVE", objValue)
            Return dfi
        End Function
        
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
            Me.SetValues(dataFormItem)
        End Sub
    End Class
End Namespace
