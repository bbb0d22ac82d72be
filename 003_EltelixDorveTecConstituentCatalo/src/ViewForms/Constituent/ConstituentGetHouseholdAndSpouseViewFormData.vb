' Data object for the household-and-spouse view form. It declares no fields of its own, so
' SetValues has nothing to copy and an instance carries only base-class state. Its constructors
' and override still follow the same routes as the other view-form data classes.
' DataFormInstanceID links it to the loader's spec ID.
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace ViewForms.Constituent

    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentGetHouseholdAndSpouseViewFormData
        Inherits ViewFormData

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal reply As DataFormLoadReply)
            MyBase.New()
            ' A null reply, or a reply without an item, skips SetValues entirely.
            If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then SetValues(reply.DataFormItem)
        End Sub

        Public Sub New(ByVal dataFormItemXml As String)
            MyBase.New()
            SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

        ''' <summary>
        ''' Matches the spec ID that the loader class puts on its requests.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As Guid
            Get
                Return ConstituentGetHouseholdAndSpouseViewForm.SpecId
            End Get
        End Property

        Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        End Sub

        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            SetValues(dataFormItem)
        End Sub

    End Class

End Namespace
