' Supplies the spec GUID and load calls for a second global change add form, and returns
' GlobalChangeAddForm2Data. The class has only shared members.
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy


Namespace AddForms.GlobalChangeInstance

    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class GlobalChangeAddForm2

#Region "private constructor"

        ' this class won't be instantiated.  All members are public and static.
        Private Sub New()
        End Sub

#End Region

#Region "LoadRequest and SpecId"

        ''' <summary>
        ''' This is the only value that tells this form's requests apart from those of other forms.
        ''' </summary>
        Private Shared ReadOnly _specId As Guid = New Guid("5bd1b865-99c7-4952-b503-706f76a83c42")

        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property

        Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
            Return DataFormServices.CreateDataFormLoadRequest(provider, GlobalChangeAddForm2.SpecId)
        End Function

#End Region

#Region "LoadData methods"

        ''' <summary>
        ''' Sets ContextRecordID on a new request, then delegates to the request overload.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As GlobalChangeAddForm2Data
            Dim request As DataFormLoadRequest = GlobalChangeAddForm2.CreateLoadRequest(provider)
            request.ContextRecordID = contextRecordId
            Return GlobalChangeAddForm2.LoadData(provider, request)
        End Function

        ''' <summary>
        ''' The type argument makes GetFormData return GlobalChangeAddForm2Data.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As GlobalChangeAddForm2Data
            Return DataFormServices.GetFormData(Of GlobalChangeAddForm2Data)(provider, request)
        End Function

#End Region

    End Class

End Namespace
