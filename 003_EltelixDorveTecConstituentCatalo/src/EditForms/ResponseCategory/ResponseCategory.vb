' Loads and saves a response category's NAME, sort method and ISINACTIVE flag through the data
' form web service, and maps the sort method between enum values and display text.
' ResponseCategoryEditFormCodes translates SORTMETHODCODEVALUES to and from the strings Alpha and
' User-Defined. ResponseCategoryEditForm builds a load request keyed by its shared SpecId and
' returns a typed ResponseCategoryEditFormData. That data class reads fields from a DataFormItem
' in SetValues and writes them back under the same keys in BuildDataFormItemForSave.
Option Strict On

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.ResponseCategory
    
    ''' <summary>
    ''' Holds only shared lookups, and the private constructor blocks instances.
    ''' </summary>
    Public NotInheritable Class ResponseCategoryEditFormCodes
        Private Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' descriptions(1) declares an upper bound of 1, so the array holds two entries in enum
        ''' order: index 0 is Alpha and index 1 is User-Defined.
        ''' </summary>
        Public Shared Function SORTMETHODCODEVALUES_GetList() As String()
            Dim descriptions(1) As String
            descriptions(0) = "Alpha"
            descriptions(1) = "User-Defined"
            Return descriptions
        End Function
        
        ''' <summary>
        ''' Only the two strings listed by SORTMETHODCODEVALUES_GetList map to a value. Any other
        ''' text, including Nothing, throws ArgumentOutOfRangeException naming the description
        ''' parameter.
        ''' </summary>
        Public Shared Function SORTMETHODCODEVALUES_GetId(ByVal description As String) As ResponseCategoryEditFormData.SORTMETHODCODEVALUES
            Select Case description
                Case "Alpha"
                    Return ResponseCategoryEditFormData.SORTMETHODCODEVALUES.Alpha
                Case "User-Defined"
                    Return ResponseCategoryEditFormData.SORTMETHODCODEVALUES.UserDefined
                Case Else
                    Throw New System.ArgumentOutOfRangeException("description")
            End Select
        End Function
        
        ''' <summary>
        ''' Unlike GetId, this does not throw. An id outside the enum, such as a stored code of 2
        ''' cast in SetValues, returns String.Empty.
        ''' </summary>
        Public Shared Function SORTMETHODCODEVALUES_GetDescription(ByVal id As ResponseCategoryEditFormData.SORTMETHODCODEVALUES) As String
            Select Case id
                Case ResponseCategoryEditFormData.SORTMETHODCODEVALUES.Alpha
                    Return "Alpha"
                Case ResponseCategoryEditFormData.SORTMETHODCODEVALUES.UserDefined
                    Return "User-Defined"
                Case Else
                    Return String.Empty
            End Select
        End Function
    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class ResponseCategoryEditForm
        
        ''' <summary>
        ''' Used by load requests and as the data class's DataFormInstanceID, so both name the same
        ''' form.
        ''' </summary>
        Private Shared ReadOnly _specId As System.Guid
        
        Private Sub New()
            MyBase.New
        End Sub
        
        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return _specId
            End Get
        End Property
        
        Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
            Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function
        
        ''' <summary>
        ''' Builds the request, sets RecordID, and defers to the request overload, which makes the
        ''' GetFormData call.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As System.String) As ResponseCategoryEditFormData
            Dim dataFormLoadRequest As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = ResponseCategoryEditForm.CreateLoadRequest(provider)
            dataFormLoadRequest.RecordID = recordID
            Return ResponseCategoryEditForm.LoadData(provider, dataFormLoadRequest)
        End Function
        
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As ResponseCategoryEditFormData
            Dim response As ResponseCategoryEditFormData = DataFormServices.GetFormData(Of ResponseCategoryEditFormData)(provider, request)
            Return response
        End Function
    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class ResponseCategoryEditFormData
        Inherits EditFormData

        Private _NAME As String
        ''' <summary>
        ''' Not nullable, so it holds Alpha (0) whenever it was never loaded or set.
        ''' </summary>
        Private _SORTMETHODCODE As SORTMETHODCODEVALUES
        Private _ISINACTIVE As Nullable(Of Boolean)

        Public Sub New()
            MyBase.New(Nothing)
        End Sub

        ''' <summary>
        ''' request must not be Nothing, since it supplies the record ID. No reply or item leaves
        ''' NAME and ISINACTIVE unset and SORTMETHODCODE at Alpha.
        ''' </summary>
        Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
            MyBase.New(request.RecordID)
            If (Not (reply) Is Nothing AndAlso Not (reply.DataFormItem) Is Nothing) Then
                SetValues(reply.DataFormItem)
            End If
        End Sub

        Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            MyBase.New()
            If (Not (dfi) Is Nothing) Then
                Me.SetValues(dfi)
            End If
        End Sub

        Public Sub New(ByVal dataFormItemXml As String)
            MyBase.New()
            Me.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

        Public Property NAME() As String
            Get
                Return _NAME
            End Get
            Set(ByVal value As String)
                _NAME = value
            End Set
        End Property

        Public Property SORTMETHODCODE() As SORTMETHODCODEVALUES
            Get
                Return _SORTMETHODCODE
            End Get
            Set(ByVal value As SORTMETHODCODEVALUES)
                _SORTMETHODCODE = value
            End Set
        End Property

        Public Property ISINACTIVE() As Nullable(Of Boolean)
            Get
                Return _ISINACTIVE
            End Get
            Set(ByVal value As Nullable(Of Boolean))
                _ISINACTIVE = value
            End Set
        End Property

        Public Overrides ReadOnly Property DataFormInstanceID() As Guid
            Get
                Return ResponseCategoryEditForm.SpecId
            End Get
        End Property

        Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Return BuildDataFormItemForSave()
        End Function

        ''' <summary>
        ''' Fields change only when their key yields a value, so missing keys keep their current
        ''' values.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            Dim fieldValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
            Dim tempValue As Object = Nothing
            Dim strValue As String
            Dim bValue As Boolean
            Dim byteValue As Byte

            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("NAME", strValue) Then
                NAME = strValue
            End If

            ' The code arrives as a Byte and is cast to the enum. A stored 1 becomes UserDefined,
            ' and the cast does not check that the value has an enum member.
            byteValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("SORTMETHODCODE", byteValue) Then
                SORTMETHODCODE = CType(byteValue, SORTMETHODCODEVALUES)
            End If

            ' Boolean resets to False, so a found ISINACTIVE always stores True or False.
            bValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("ISINACTIVE", bValue) Then
                ISINACTIVE = bValue
            End If

        End Sub

        ''' <summary>
        ''' A Nothing NAME, or an ISINACTIVE with no value, is skipped. The boxed enum is never
        ''' Nothing, so SORTMETHODCODE is always passed a value, Alpha if it was never set.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
            Dim tempValue As Object = Nothing

            tempValue = Me.NAME
            dfi.SetValueIfNotNull("NAME", tempValue)
            tempValue = Me.SORTMETHODCODE
            dfi.SetValueIfNotNull("SORTMETHODCODE", tempValue)
            tempValue = Me.ISINACTIVE
            dfi.SetValueIfNotNull("ISINACTIVE", tempValue)

            Return dfi
        End Function

        ''' <summary>
        ''' Item-based loading goes through the same SetValues as the constructors.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            Me.SetValues(dataFormItem)
        End Sub

        ''' <summary>
        ''' Backed by Integer, while SetValues reads the stored code as a Byte. The members line up
        ''' with the GetList order through the values 0 and 1.
        ''' </summary>
        Public Enum SORTMETHODCODEVALUES As Integer
            Alpha = 0
            UserDefined = 1
        End Enum

    End Class
End Namespace
