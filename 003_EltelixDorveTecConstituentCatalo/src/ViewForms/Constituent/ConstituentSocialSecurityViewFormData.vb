' Holds the single SSN value read from a loaded data form item. Each constructor that takes input
' leads toward SetValues. The reply constructor calls it with the reply's item, and the
' SetValuesFromDataFormItem override passes its item straight through. The XML-string constructor
' hands its text to the string overload of SetValuesFromDataFormItem.
#Region "Namespaces"

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

#End Region

Namespace ViewForms.Constituent

    <CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentSocialSecurityViewFormData
        Inherits ViewFormData

        Private _SSN As String
        Public Property SSN As String
            Get
                Return _SSN
            End Get
            Set(Value As String)
                _SSN = Value
            End Set
        End Property

        Friend Sub SetValues(dfi As DataFormItem)

            Dim dffv As DataFormFieldValue
            Dim objValue As Object
            Dim sValue As String
            Dim dtValue As DateTime?

            objValue = Nothing
            dffv = Nothing
            sValue = Nothing


            sValue = Nothing
            ' SSN is assigned only when the item yields a value for that field. Otherwise it keeps
            ' its current value, which is Nothing on a newly built instance.
            If dfi.TryGetValueForPropertyAssignment("SSN", sValue) Then
                Me.SSN = sValue
            End If
        End Sub

        ' Parameterless constuctor for generated form data class
        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal reply As DataFormLoadReply)
            ' A missing reply, or a reply without an item, leaves SSN at Nothing instead of
            ' raising an error.
            If reply IsNot Nothing Then
                If reply.DataFormItem IsNot Nothing Then
                    SetValues(reply.DataFormItem)
                End If
            End If

        End Sub

        Public Sub New(ByVal dataFormItemXml As String)

            Me.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

        Public Overrides ReadOnly Property DataFormInstanceID As Guid
            Get
                ' Links this data to its view form by returning that form's spec ID instead of
                ' storing its own.
                Return ConstituentSocialSecurityViewForm.SpecId
            End Get
        End Property

        Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As XmlTypes.DataForms.DataFormItem)

            SetValues(dataFormItem)
        End Sub

    End Class

End Namespace
