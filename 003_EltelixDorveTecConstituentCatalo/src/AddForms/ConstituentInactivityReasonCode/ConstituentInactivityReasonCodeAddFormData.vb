' Holds the code and description fields of the inactivity reason code add form and converts them
' to and from a DataFormItem. Loading goes through SetValues, which the item constructors and
' SetValuesFromDataFormItem both call. Saving goes through ToDataFormItem, which builds a new item
' from the two string properties.
Imports Eltelix.DorveTec.XMLTypes
Imports Eltelix.DorveTec.WebApi
Namespace AddForms.ConstituentInactivityReasonCode
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ConstituentInactivityReasonCodeAddFormData
    Inherits Eltelix.DorveTec.WebAPI.AddFormData

    Dim _CODE As String

    Dim _DESCRIPTION As String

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
        ' A missing reply or item leaves both strings as Nothing.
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
        ' This constructor hands raw XML text to the base class rather than calling SetValues
        ' directly.
        MyBase.SetValuesFromDataFormItem(dataFormItemXml)
        
    End Sub
    Public Property CODE() As String
        Get
            Return _CODE
        End Get
        Set(value As String)
            _CODE = value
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
    ''' Reports the spec id of ConstituentInactivityReasonCodeAddForm, which ties this data to that
    ''' form.
    ''' </summary>
    Public Overrides ReadOnly Property DataFormInstanceID As System.Guid
        Get
             Return ConstituentInactivityReasonCodeAddForm.SpecId
        End Get
    End Property
   
    Public Overrides Function ToDataFormItem() As Global.Eltelix.DorveTec.XMLTypes.DataForms.DataFormItem
        Return BuildDataFormItemForSave()
    End Function

    Friend Sub SetValues(dfi As Eltelix.DorveTec.XMLTypes.DataForms.DataFormItem)
        ' A Nothing item leaves CODE and DESCRIPTION unchanged.
        If (dfi Is Nothing) Then Return
        Dim o As Object = Nothing
        Dim fldval As Eltelix.DorveTec.XMLTypes.DataForms.DataFormFieldValue = Nothing
        Dim s As String = Nothing
        
    s = Nothing
    ' Each field is assigned only when its lookup succeeds, so a field absent from the item keeps
    ' its earlier value.
    If dfi.TryGetValueForPropertyAssignment("CODE", s)Then
        Me.CODE = s
    End If
        
    s = Nothing
    If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", s)Then
        Me.DESCRIPTION = s
    End If
        End Sub

    ''' <summary>
    ''' Boxes each string into o and passes it to SetValueIfNotNull under its field name; a string
    ''' that is Nothing boxes to Nothing.
    ''' </summary>
    Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XMLTypes.DataForms.DataFormItem
        Dim dfi As Eltelix.DorveTec.XMLTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XMLTypes.DataForms.DataFormItem()
        Dim o As Object = Nothing
        
        o = CODE
        dfi.SetValueIfNotNull("CODE", o)
        
        o = DESCRIPTION
        dfi.SetValueIfNotNull("DESCRIPTION", o)
        Return dfi
       End Function

    Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As Eltelix.DorveTec.XMLTypes.DataForms.DataFormItem)
        ' Lets the base class's item entry point reuse SetValues.
        Me.SetValues(dataFormItem)
    End Sub
    
End Class
End Namespace
