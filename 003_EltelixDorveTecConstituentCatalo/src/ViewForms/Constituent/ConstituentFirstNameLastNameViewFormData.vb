' Holds the first name and key name returned by the first-name/last-name view form. Values arrive
' through the reply constructor, the DataFormItem override, or the XML-string constructor. That
' last one hands the string to the base class's string overload. The reply and DataFormItem routes
' end in SetValues, which copies a field only when its lookup succeeds. DataFormInstanceID ties
' each instance to the loader's spec ID.
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace ViewForms.Constituent

    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentFirstNameLastNameViewFormData
        Inherits ViewFormData

        Private _FIRSTNAME As String
        Private _KEYNAME As String

        Public Property FIRSTNAME() As String
            Get
                Return _FIRSTNAME
            End Get
            Set(ByVal value As String)
                _FIRSTNAME = value
            End Set
        End Property

        Public Property KEYNAME() As String
            Get
                Return _KEYNAME
            End Get
            Set(ByVal value As String)
                _KEYNAME = value
            End Set
        End Property

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal reply As DataFormLoadReply)
            MyBase.New()
            ' A null reply, or a reply with no item, leaves both properties Nothing.
            If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then SetValues(reply.DataFormItem)
        End Sub

        Public Sub New(ByVal dataFormItemXml As String)
            MyBase.New()
            SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

        ''' <summary>
        ''' Comes from the loader class, so the data object and its request name the same form.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As Guid
            Get
                Return ConstituentFirstNameLastNameViewForm.SpecId
            End Get
        End Property

        Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            Dim objValue As Object = Nothing
            Dim dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
            Dim strValue As String = Nothing
            ' The property is assigned only when the lookup succeeds, so a failed lookup keeps the
            ' value it already had.
            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("FIRSTNAME", strValue) Then
                Me.FIRSTNAME = strValue
            End If
            ' Cleared between lookups so the KEYNAME lookup starts from Nothing, not from the
            ' first name.
            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("KEYNAME", strValue) Then
                Me.KEYNAME = strValue
            End If
        End Sub

        ''' <summary>
        ''' The DataFormItem route into the same copy logic the reply constructor uses.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            SetValues(dataFormItem)
        End Sub

    End Class

End Namespace
