' Compiled only when Ssdm is not defined, this code holds the merge-type code table and the loader
' for the selection-merge add form. The codes class converts between display strings and
' SelectionMergeAddDataFormData.MERGETYPECODEVALUES. The loader differs from the other loaders:
' every load through the string overload first sets a context record ID on the request, and then
' GetFormData fills a SelectionMergeAddDataFormData.
#If Not Ssdm Then

#Region " Imports "

Imports System

Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI

#End Region


Namespace AddForms.SelectionMerge
    ''' <summary>
    ''' The string lists and switch cases here must stay in step with each other. A string added to
    ''' only one of them breaks the conversion in the other direction.
    ''' </summary>
    Public NotInheritable Class SelectionMergeAddDataFormCodes
        Private Sub New()
            MyBase.New
        End Sub
        ''' <summary>
        ''' Returns a new array on each call, ordered the same way as the enum names handled in
        ''' GetId.
        ''' </summary>
        Public Shared Function MERGETYPECODEVALUES_GetList() As String()
            Dim values() As String = {"Union", "Intersection", "Only in first", "Only in second", "Exclusive or"}
            Return values
        End Function
        ''' <summary>
        ''' The match is exact and case-sensitive. Any string outside the five listed, including
        ''' Nothing, throws ArgumentOutOfRangeException.
        ''' </summary>
        Public Shared Function MERGETYPECODEVALUES_GetId(ByVal description As String) As SelectionMergeAddDataFormData.MERGETYPECODEVALUES
            Select Case description
                Case "Union"
                    Return SelectionMergeAddDataFormData.MERGETYPECODEVALUES.Union
                Case "Intersection"
                    Return SelectionMergeAddDataFormData.MERGETYPECODEVALUES.Intersection
                Case "Only in first"
                    Return SelectionMergeAddDataFormData.MERGETYPECODEVALUES.Only_In_First
                Case "Only in second"
                    Return SelectionMergeAddDataFormData.MERGETYPECODEVALUES.Only_In_Second
                Case "Exclusive or"
                    Return SelectionMergeAddDataFormData.MERGETYPECODEVALUES.Exclusive_Or
                Case Else
                    Throw New System.ArgumentOutOfRangeException("description")
            End Select
        End Function

        ''' <summary>
        ''' An enum value that none of the five cases names returns String.Empty rather than
        ''' throwing.
        ''' </summary>
        Public Shared Function MERGETYPECODEVALUES_GetDescription(ByVal id As SelectionMergeAddDataFormData.MERGETYPECODEVALUES) As String
            Select Case id
                Case SelectionMergeAddDataFormData.MERGETYPECODEVALUES.Union
                    Return "Union"
                Case SelectionMergeAddDataFormData.MERGETYPECODEVALUES.Intersection
                    Return "Intersection"
                Case SelectionMergeAddDataFormData.MERGETYPECODEVALUES.Only_In_First
                    Return "Only in first"
                Case SelectionMergeAddDataFormData.MERGETYPECODEVALUES.Only_In_Second
                    Return "Only in second"
                Case SelectionMergeAddDataFormData.MERGETYPECODEVALUES.Exclusive_Or
                    Return "Exclusive or"
                Case Else
                    Return String.Empty
            End Select
        End Function
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class SelectionMergeAddDataForm
        
        ''' <summary>
        ''' The spec GUID that SpecId returns and that the request built by CreateLoadRequest uses.
        ''' </summary>
        Private Shared ReadOnly _specId As New System.Guid("{DADC7E2E-AE70-4E36-9EF4-5456BAABDFB0}")
        
        Private Sub New()
            MyBase.New
        End Sub
        
        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return _specId
            End Get
        End Property
        
        ''' <summary>
        ''' Builds the request unsent, so callers can set the context record ID or other fields
        ''' before loading.
        ''' </summary>
        Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As WebAPI.ServiceProxy.DataFormLoadRequest
            Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function
        
        ''' <summary>
        ''' Sets ContextRecordID on the new request and then loads. Unlike the other loaders, there
        ''' is no overload that leaves the context unset.
        ''' </summary>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal contextRecordId As String) As SelectionMergeAddDataFormData
            Dim request As WebAPI.ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
            request.ContextRecordID = contextRecordId
            Return LoadData(provider, request)
        End Function
        
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As WebAPI.ServiceProxy.DataFormLoadRequest) As SelectionMergeAddDataFormData
            ' The request must already carry whatever context the caller needs, because this
            ' overload sends it unchanged.
            Return DataFormServices.GetFormData(Of SelectionMergeAddDataFormData)(provider, request)
        End Function
    End Class

End Namespace
#End If
