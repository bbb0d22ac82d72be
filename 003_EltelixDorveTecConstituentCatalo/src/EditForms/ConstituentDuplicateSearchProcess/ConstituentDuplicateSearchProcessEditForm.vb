' The code translates between the display text of the form's dropdown choices and the matching
' enum values on ConstituentDuplicateSearchProcessEditFormData, and it loads that form's data from
' a web service. There are five choice sets: the process option, the name, address and overall
' match thresholds, and a left postcode count. Each set has three functions. GetList gives the
' labels in display order, GetId turns a label back into an enum member, and GetDescription turns
' a member back into its label. The second class builds a load request from a fixed spec ID, can
' set a record ID on it, and hands it to the shared data-form service to get a typed data object.
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.ConstituentDuplicateSearchProcess
    ''' <summary>
    ''' The class holds only Shared lookup functions. The three functions of each choice set must
    ''' keep the same label text, or a label shown by GetList will not map back through GetId.
    ''' </summary>
    Public NotInheritable Class ConstituentDuplicateSearchProcessEditFormCodes
        ''' <summary>
        ''' The constructor is private, so the class cannot be instantiated and every call goes
        ''' through its Shared members.
        ''' </summary>
        Private Sub New()
            MyBase.New()
        End Sub
        ''' <summary>
        ''' A new array is built on each call, so a caller can change the returned array without
        ''' affecting later calls.
        ''' </summary>
        Public Shared Function OPTIONCODEVALUES_GetList() As String()
            ' In VB, New String(2) sets the upper bound to 2, so the array has three slots,
            ' indexes 0 to 2.
            Dim list As String() = New String(2) {}
            list(0) = "Fast process"
            list(1) = "Detailed process"
            list(2) = "Custom settings"
            Return list
        End Function

        ''' <summary>
        ''' The label is matched against the Case texts. For example, "Detailed process" returns
        ''' Detailed_Process. Any other text, including an empty string or Nothing, falls through to
        ''' the exception.
        ''' </summary>
        Public Shared Function OPTIONCODEVALUES_GetId(description As String) As ConstituentDuplicateSearchProcessEditFormData.OPTIONCODEVALUES
            Dim measuredValue As String = description
            Select Case measuredValue
                Case "Fast process"
                    Return ConstituentDuplicateSearchProcessEditFormData.OPTIONCODEVALUES.Fast_Process
                Case "Detailed process"
                    Return ConstituentDuplicateSearchProcessEditFormData.OPTIONCODEVALUES.Detailed_Process
                Case "Custom settings"
                    Return ConstituentDuplicateSearchProcessEditFormData.OPTIONCODEVALUES.Custom_Settings
                Case Else
                    ' Unknown text is treated as an error rather than mapped to a default member,
                    ' and the exception names the description parameter.
                    Throw New ArgumentOutOfRangeException("description")
            End Select
        End Function

        ''' <summary>
        ''' This is the reverse of GetId. An integer cast to the enum that is not one of the three
        ''' named members does not throw here.
        ''' </summary>
        Public Shared Function OPTIONCODEVALUES_GetDescription(id As ConstituentDuplicateSearchProcessEditFormData.OPTIONCODEVALUES) As String
            Select Case id
                Case ConstituentDuplicateSearchProcessEditFormData.OPTIONCODEVALUES.Fast_Process
                    Return "Fast process"
                Case ConstituentDuplicateSearchProcessEditFormData.OPTIONCODEVALUES.Detailed_Process
                    Return "Detailed process"
                Case ConstituentDuplicateSearchProcessEditFormData.OPTIONCODEVALUES.Custom_Settings
                    Return "Custom settings"
                Case Else
                    ' An undefined member gives an empty label, and passing that label back to
                    ' GetId would throw.
                    Return String.Empty
            End Select
        End Function

        ''' <summary>
        ''' The percentage is only part of the label text and is not parsed here. Each label pairs
        ''' with an enum member carrying the same number, for example "High (90%)" with High_90.
        ''' </summary>
        Public Shared Function NAMEMATCHTHRESHOLDVALUES_GetList() As String()
            ' Upper bound 3 gives four slots, one for each threshold label.
            Dim list As String() = New String(3) {}
            list(0) = "Low (70%)"
            list(1) = "Medium (80%)"
            list(2) = "High (90%)"
            list(3) = "Exact (100%)"
            Return list
        End Function

        ''' <summary>
        ''' Matching is on the whole label, so "High" or "90%" alone does not match and throws.
        ''' </summary>
        Public Shared Function NAMEMATCHTHRESHOLDVALUES_GetId(description As String) As ConstituentDuplicateSearchProcessEditFormData.NAMEMATCHTHRESHOLDVALUES
            Dim measuredValue As String = description
            Select Case measuredValue
                Case "Low (70%)"
                    Return ConstituentDuplicateSearchProcessEditFormData.NAMEMATCHTHRESHOLDVALUES.Low_70
                Case "Medium (80%)"
                    Return ConstituentDuplicateSearchProcessEditFormData.NAMEMATCHTHRESHOLDVALUES.Medium_80
                Case "High (90%)"
                    Return ConstituentDuplicateSearchProcessEditFormData.NAMEMATCHTHRESHOLDVALUES.High_90
                Case "Exact (100%)"
                    Return ConstituentDuplicateSearchProcessEditFormData.NAMEMATCHTHRESHOLDVALUES.Exact_100
                Case Else
                    Throw New ArgumentOutOfRangeException("description")
            End Select
        End Function

        ''' <summary>
        ''' Each of the four named threshold members maps back to the exact label that GetList
        ''' shows.
        ''' </summary>
        Public Shared Function NAMEMATCHTHRESHOLDVALUES_GetDescription(id As ConstituentDuplicateSearchProcessEditFormData.NAMEMATCHTHRESHOLDVALUES) As String
            Select Case id
                Case ConstituentDuplicateSearchProcessEditFormData.NAMEMATCHTHRESHOLDVALUES.Low_70
                    Return "Low (70%)"
                Case ConstituentDuplicateSearchProcessEditFormData.NAMEMATCHTHRESHOLDVALUES.Medium_80
                    Return "Medium (80%)"
                Case ConstituentDuplicateSearchProcessEditFormData.NAMEMATCHTHRESHOLDVALUES.High_90
                    Return "High (90%)"
                Case ConstituentDuplicateSearchProcessEditFormData.NAMEMATCHTHRESHOLDVALUES.Exact_100
                    Return "Exact (100%)"
                Case Else
                    ' An undefined member returns an empty string rather than an exception.
                    Return String.Empty
            End Select
        End Function

        ''' <summary>
        ''' The labels are the same as the name threshold labels, but GetId maps them to a separate
        ''' enum type, ADDRESSMATCHTHRESHOLDVALUES.
        ''' </summary>
        Public Shared Function ADDRESSMATCHTHRESHOLDVALUES_GetList() As String()
            Dim list As String() = New String(3) {}
            list(0) = "Low (70%)"
            list(1) = "Medium (80%)"
            list(2) = "High (90%)"
            list(3) = "Exact (100%)"
            Return list
        End Function

        ''' <summary>
        ''' "Low (70%)" returns ADDRESSMATCHTHRESHOLDVALUES.Low_70, not the name-threshold member
        ''' with the same label.
        ''' </summary>
        Public Shared Function ADDRESSMATCHTHRESHOLDVALUES_GetId(description As String) As ConstituentDuplicateSearchProcessEditFormData.ADDRESSMATCHTHRESHOLDVALUES
            Dim measuredValue As String = description
            Select Case measuredValue
                Case "Low (70%)"
                    Return ConstituentDuplicateSearchProcessEditFormData.ADDRESSMATCHTHRESHOLDVALUES.Low_70
                Case "Medium (80%)"
                    Return ConstituentDuplicateSearchProcessEditFormData.ADDRESSMATCHTHRESHOLDVALUES.Medium_80
                Case "High (90%)"
                    Return ConstituentDuplicateSearchProcessEditFormData.ADDRESSMATCHTHRESHOLDVALUES.High_90
                Case "Exact (100%)"
                    Return ConstituentDuplicateSearchProcessEditFormData.ADDRESSMATCHTHRESHOLDVALUES.Exact_100
                Case Else
                    ' Text outside the four labels throws, the same as the other GetId functions.
                    Throw New ArgumentOutOfRangeException("description")
            End Select
        End Function

        ''' <summary>
        ''' This gives the same label text as the name and overall versions, but only for members of
        ''' the address enum.
        ''' </summary>
        Public Shared Function ADDRESSMATCHTHRESHOLDVALUES_GetDescription(id As ConstituentDuplicateSearchProcessEditFormData.ADDRESSMATCHTHRESHOLDVALUES) As String
            Select Case id
                Case ConstituentDuplicateSearchProcessEditFormData.ADDRESSMATCHTHRESHOLDVALUES.Low_70
                    Return "Low (70%)"
                Case ConstituentDuplicateSearchProcessEditFormData.ADDRESSMATCHTHRESHOLDVALUES.Medium_80
                    Return "Medium (80%)"
                Case ConstituentDuplicateSearchProcessEditFormData.ADDRESSMATCHTHRESHOLDVALUES.High_90
                    Return "High (90%)"
                Case ConstituentDuplicateSearchProcessEditFormData.ADDRESSMATCHTHRESHOLDVALUES.Exact_100
                    Return "Exact (100%)"
                Case Else
                    Return String.Empty
            End Select
        End Function

        ''' <summary>
        ''' This is the third copy of the threshold labels, tied to OVERALLMATCHTHRESHOLDVALUES.
        ''' Changing the text here does not change the other two lists.
        ''' </summary>
        Public Shared Function OVERALLMATCHTHRESHOLDVALUES_GetList() As String()
            Dim list As String() = New String(3) {}
            list(0) = "Low (70%)"
            list(1) = "Medium (80%)"
            list(2) = "High (90%)"
            list(3) = "Exact (100%)"
            Return list
        End Function

        ''' <summary>
        ''' "Exact (100%)" returns Exact_100, and any label outside the list throws.
        ''' </summary>
        Public Shared Function OVERALLMATCHTHRESHOLDVALUES_GetId(description As String) As ConstituentDuplicateSearchProcessEditFormData.OVERALLMATCHTHRESHOLDVALUES
            Dim measuredValue As String = description
            Select Case measuredValue
                Case "Low (70%)"
                    Return ConstituentDuplicateSearchProcessEditFormData.OVERALLMATCHTHRESHOLDVALUES.Low_70
                Case "Medium (80%)"
                    Return ConstituentDuplicateSearchProcessEditFormData.OVERALLMATCHTHRESHOLDVALUES.Medium_80
                Case "High (90%)"
                    Return ConstituentDuplicateSearchProcessEditFormData.OVERALLMATCHTHRESHOLDVALUES.High_90
                Case "Exact (100%)"
                    Return ConstituentDuplicateSearchProcessEditFormData.OVERALLMATCHTHRESHOLDVALUES.Exact_100
                Case Else
                    Throw New ArgumentOutOfRangeException("description")
            End Select
        End Function

        ''' <summary>
        ''' An undefined overall-threshold member returns String.Empty.
        ''' </summary>
        Public Shared Function OVERALLMATCHTHRESHOLDVALUES_GetDescription(id As ConstituentDuplicateSearchProcessEditFormData.OVERALLMATCHTHRESHOLDVALUES) As String
            Select Case id
                Case ConstituentDuplicateSearchProcessEditFormData.OVERALLMATCHTHRESHOLDVALUES.Low_70
                    Return "Low (70%)"
                Case ConstituentDuplicateSearchProcessEditFormData.OVERALLMATCHTHRESHOLDVALUES.Medium_80
                    Return "Medium (80%)"
                Case ConstituentDuplicateSearchProcessEditFormData.OVERALLMATCHTHRESHOLDVALUES.High_90
                    Return "High (90%)"
                Case ConstituentDuplicateSearchProcessEditFormData.OVERALLMATCHTHRESHOLDVALUES.Exact_100
                    Return "Exact (100%)"
                Case Else
                    Return String.Empty
            End Select
        End Function

        ''' <summary>
        ''' Nine digit labels, "1" to "9". Upper bound 8 gives nine slots.
        ''' </summary>
        Public Shared Function LEFTPOSTCODECOUNTVALUES_GetList() As String()
            Dim list As String() = New String(8) {}
            list(0) = "1"
            list(1) = "2"
            list(2) = "3"
            list(3) = "4"
            list(4) = "5"
            list(5) = "6"
            list(6) = "7"
            list(7) = "8"
            list(8) = "9"
            Return list
        End Function

        ''' <summary>
        ''' The enum members start with an underscore because an identifier cannot start with a
        ''' digit, so "5" maps to _5. Text such as "10", "0" or " 5" matches no Case and throws.
        ''' </summary>
        Public Shared Function LEFTPOSTCODECOUNTVALUES_GetId(description As String) As ConstituentDuplicateSearchProcessEditFormData.LEFTPOSTCODECOUNTVALUES
            Dim measuredValue As String = description
            Select Case measuredValue
                Case "1"
                    Return ConstituentDuplicateSearchProcessEditFormData.LEFTPOSTCODECOUNTVALUES._1
                Case "2"
                    Return ConstituentDuplicateSearchProcessEditFormData.LEFTPOSTCODECOUNTVALUES._2
                Case "3"
                    Return ConstituentDuplicateSearchProcessEditFormData.LEFTPOSTCODECOUNTVALUES._3
                Case "4"
                    Return ConstituentDuplicateSearchProcessEditFormData.LEFTPOSTCODECOUNTVALUES._4
                Case "5"
                    Return ConstituentDuplicateSearchProcessEditFormData.LEFTPOSTCODECOUNTVALUES._5
                Case "6"
                    Return ConstituentDuplicateSearchProcessEditFormData.LEFTPOSTCODECOUNTVALUES._6
                Case "7"
                    Return ConstituentDuplicateSearchProcessEditFormData.LEFTPOSTCODECOUNTVALUES._7
                Case "8"
                    Return ConstituentDuplicateSearchProcessEditFormData.LEFTPOSTCODECOUNTVALUES._8
                Case "9"
                    Return ConstituentDuplicateSearchProcessEditFormData.LEFTPOSTCODECOUNTVALUES._9
                Case Else
                    ' The labels are compared as text and are not parsed as numbers, so a value
                    ' outside "1" to "9" is never accepted.
                    Throw New ArgumentOutOfRangeException("description")
            End Select
        End Function

        ''' <summary>
        ''' Each of the nine members gives back its single digit. Any other member gives an empty
        ''' string.
        ''' </summary>
        Public Shared Function LEFTPOSTCODECOUNTVALUES_GetDescription(id As ConstituentDuplicateSearchProcessEditFormData.LEFTPOSTCODECOUNTVALUES) As String
            Select Case id
                Case ConstituentDuplicateSearchProcessEditFormData.LEFTPOSTCODECOUNTVALUES._1
                    Return "1"
                Case ConstituentDuplicateSearchProcessEditFormData.LEFTPOSTCODECOUNTVALUES._2
                    Return "2"
                Case ConstituentDuplicateSearchProcessEditFormData.LEFTPOSTCODECOUNTVALUES._3
                    Return "3"
                Case ConstituentDuplicateSearchProcessEditFormData.LEFTPOSTCODECOUNTVALUES._4
                    Return "4"
                Case ConstituentDuplicateSearchProcessEditFormData.LEFTPOSTCODECOUNTVALUES._5
                    Return "5"
                Case ConstituentDuplicateSearchProcessEditFormData.LEFTPOSTCODECOUNTVALUES._6
                    Return "6"
                Case ConstituentDuplicateSearchProcessEditFormData.LEFTPOSTCODECOUNTVALUES._7
                    Return "7"
                Case ConstituentDuplicateSearchProcessEditFormData.LEFTPOSTCODECOUNTVALUES._8
                    Return "8"
                Case ConstituentDuplicateSearchProcessEditFormData.LEFTPOSTCODECOUNTVALUES._9
                    Return "9"
                Case Else
                    Return String.Empty
            End Select
        End Function
    End Class

    ''' <summary>
    ''' Provides access to the edit form for the ConstituentDuplicateSearchProcessEditFormData object.
    ''' </summary>
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentDuplicateSearchProcessEditForm
        ''' <summary>
        ''' The constructor is private, so this class is used only through its Shared members.
        ''' </summary>
        Private Sub New()
            MyBase.New()
        End Sub
        ''' <summary>
        ''' This fixed spec ID is used by CreateLoadRequest, so every request built here targets the
        ''' same form. Changing it would send loads to a different form.
        ''' </summary>
        Private Shared ReadOnly _specId As New Guid("{d46b5962-1d96-45c8-b180-4206c0eea08f}")

        ''' <summary>
        ''' Gets the specID of the EditForm.
        ''' </summary>
        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property

        ''' <summary>
        ''' Creates a data load request for loading ConstituentDuplicateSearchProcessEditFormData objects.
        ''' </summary>
        ''' <param name="provider">The provider to create the data load request for.</param>
        ''' <returns>A newly created data load request object used to load ConstituentDuplicateSearchProcessEditFormData objects.</returns>
        Public Shared Function CreateLoadRequest(provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
            ' The request is built from the provider and the spec ID only. Callers that need a
            ' particular record must set RecordID on it, as the first LoadData overload does.
            Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function

        ''' <summary>
        ''' Loads a ConstituentDuplicateSearchProcessEditFormData for the given provider and record ID.
        ''' </summary>
        ''' <param name="provider">The provider to load the ConstituentDuplicateSearchProcessEditFormData from.</param>
        ''' <param name="recordID">The record id to load the data for.</param>
        ''' <returns>A ConstituentDuplicateSearchProcessEditFormData for the given provider and record ID.</returns>
        Public Shared Function LoadData(provider As DorveTecWebServiceProvider, ByVal recordID As String) As ConstituentDuplicateSearchProcessEditFormData
            ' The request is built first so the record ID can be set on it before it is sent.
            Dim request As ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
            ' Without this assignment the request would carry only the spec ID, not the record to
            ' load.
            request.RecordID = recordID
            ' This delegates to the request-based overload, so both overloads fetch data by the
            ' same path.
            Return LoadData(provider, request)
        End Function

        ''' <summary>
        ''' Loads a ConstituentDuplicateSearchProcessEditFormData for the given provider and load request.
        ''' </summary>
        ''' <param name="provider">The provider to load the ConstituentDuplicateSearchProcessEditFormData from.</param>
        ''' <param name="request">The DataFormLoadRequest to execute to load the data.</param>
        ''' <returns>A ConstituentDuplicateSearchProcessEditFormData for the given provider and load parameters.</returns>
        Public Shared Function LoadData(provider As DorveTecWebServiceProvider, request As ServiceProxy.DataFormLoadRequest) As ConstituentDuplicateSearchProcessEditFormData
            ' The type argument fixes the result type, so the service call returns a
            ' ConstituentDuplicateSearchProcessEditFormData built from the request's form and
            ' record.
            Return DataFormServices.GetFormData(Of ConstituentDuplicateSearchProcessEditFormData)(provider, request)
        End Function
    End Class
End Namespace
