' Converts between display strings and enum values for four code fields of a constituent batch row
' form, and loads that form's data from the web service. Each field in the Codes class has three
' functions: a GetList of display strings, a GetId that maps a string to its enum member, and a
' GetDescription that maps the member back, so every listed string survives a round trip.
' ConstituentBatchRowEditForm3 holds one fixed spec GUID. Loading by record ID builds a request
' stamped with that GUID, sets the record ID, and then passes the request to the overload that has
' DataFormServices fetch it as ConstituentBatchRowEditForm3Data.
Option Strict On
Option Explicit On

Imports System
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.ConstituentBatchRow

  ''' <summary>
  ''' Holds only shared lookup functions, and nothing outside the class can create an instance.
  ''' </summary>
  Public NotInheritable Class ConstituentBatchRowEditForm3Codes
  
    ''' <summary>
    ''' The private constructor blocks instantiation, so members are reached only through the class
    ''' name.
    ''' </summary>
    Private Sub New()
    End Sub
    
    ''' <summary>
    ''' These strings are the exact, case-sensitive keys that ISORGANIZATIONVALUES_GetId accepts, in
    ''' the order shown.
    ''' </summary>
    Public Shared Function ISORGANIZATIONVALUES_GetList() As String()
      Return New String() {"Individual", "Organization"}
    End Function
    
    ''' <summary>
    ''' Matching is exact: "individual", " Individual" or Nothing matches no case and raises
    ''' ArgumentOutOfRangeException naming the description parameter.
    ''' </summary>
    Public Shared Function ISORGANIZATIONVALUES_GetId(ByVal description As String) As ConstituentBatchRowEditForm3Data.ISORGANIZATIONVALUES
      Select Case description
      Case "Individual"
        Return ConstituentBatchRowEditForm3Data.ISORGANIZATIONVALUES.Individual
      Case "Organization"
        Return ConstituentBatchRowEditForm3Data.ISORGANIZATIONVALUES.Organization
      Case Else
        Throw New System.ArgumentOutOfRangeException("description")
      End Select
    End Function
    
    ''' <summary>
    ''' This inverse lookup never throws; an enum value outside the two listed members, such as an
    ''' integer cast to the type, returns String.Empty instead.
    ''' </summary>
    Public Shared Function ISORGANIZATIONVALUES_GetDescription(ByVal id As ConstituentBatchRowEditForm3Data.ISORGANIZATIONVALUES) As String
      Select Case id
      Case ConstituentBatchRowEditForm3Data.ISORGANIZATIONVALUES.Individual
        Return "Individual"
      Case ConstituentBatchRowEditForm3Data.ISORGANIZATIONVALUES.Organization
        Return "Organization"
      Case Else
        Return String.Empty
      End Select
    End Function
    
    ''' <summary>
    ''' Has the same three strings as SPOUSE_GENDERCODEVALUES_GetList but serves a separate enum
    ''' type.
    ''' </summary>
    Public Shared Function GENDERCODEVALUES_GetList() As String()
      Return New String() {"Unknown", "Male", "Female"}
    End Function
    
    ''' <summary>
    ''' Any string other than the three listed ones, including different casing, throws
    ''' ArgumentOutOfRangeException.
    ''' </summary>
    Public Shared Function GENDERCODEVALUES_GetId(ByVal description As String) As ConstituentBatchRowEditForm3Data.GENDERCODEVALUES
      Select Case description
      Case "Unknown"
        Return ConstituentBatchRowEditForm3Data.GENDERCODEVALUES.Unknown
      Case "Male"
        Return ConstituentBatchRowEditForm3Data.GENDERCODEVALUES.Male
      Case "Female"
        Return ConstituentBatchRowEditForm3Data.GENDERCODEVALUES.Female
      Case Else
        Throw New System.ArgumentOutOfRangeException("description")
      End Select
    End Function
    
    ''' <summary>
    ''' Unlisted enum values yield String.Empty rather than an exception.
    ''' </summary>
    Public Shared Function GENDERCODEVALUES_GetDescription(ByVal id As ConstituentBatchRowEditForm3Data.GENDERCODEVALUES) As String
      Select Case id
      Case ConstituentBatchRowEditForm3Data.GENDERCODEVALUES.Unknown
        Return "Unknown"
      Case ConstituentBatchRowEditForm3Data.GENDERCODEVALUES.Male
        Return "Male"
      Case ConstituentBatchRowEditForm3Data.GENDERCODEVALUES.Female
        Return "Female"
      Case Else
        Return String.Empty
      End Select
    End Function
    
    ''' <summary>
    ''' Several entries hold spaces, and GetId must receive them exactly as written here.
    ''' </summary>
    Public Shared Function EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES_GetList() As String()
      Return New String() {"Unknown", "Currently Attending", "Incomplete", "Graduated"}
    End Function
    
    ''' <summary>
    ''' The display text "Currently Attending" maps to the member Currently_Attending, so the space
    ''' in the string is an underscore in the member name.
    ''' </summary>
    Public Shared Function EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES_GetId(ByVal description As String) As ConstituentBatchRowEditForm3Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES
      Select Case description
      Case "Unknown"
        Return ConstituentBatchRowEditForm3Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Unknown
      Case "Currently Attending"
        Return ConstituentBatchRowEditForm3Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Currently_Attending
      Case "Incomplete"
        Return ConstituentBatchRowEditForm3Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Incomplete
      Case "Graduated"
        Return ConstituentBatchRowEditForm3Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Graduated
      Case Else
        Throw New System.ArgumentOutOfRangeException("description")
      End Select
    End Function
    
    ''' <summary>
    ''' Reverses the space-to-underscore mapping: Currently_Attending returns "Currently Attending",
    ''' and any other unlisted value returns String.Empty.
    ''' </summary>
    Public Shared Function EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES_GetDescription(ByVal id As ConstituentBatchRowEditForm3Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES) As String
      Select Case id
      Case ConstituentBatchRowEditForm3Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Unknown
        Return "Unknown"
      Case ConstituentBatchRowEditForm3Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Currently_Attending
        Return "Currently Attending"
      Case ConstituentBatchRowEditForm3Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Incomplete
        Return "Incomplete"
      Case ConstituentBatchRowEditForm3Data.EDUCATIONALHISTORY_CONSTITUENCYSTATUSCODEVALUES.Graduated
        Return "Graduated"
      Case Else
        Return String.Empty
      End Select
    End Function
    
    ''' <summary>
    ''' The spouse list is kept apart from GENDERCODEVALUES because the two lookups return distinct
    ''' enum types.
    ''' </summary>
    Public Shared Function SPOUSE_GENDERCODEVALUES_GetList() As String()
      Return New String() {"Unknown", "Male", "Female"}
    End Function
    
    ''' <summary>
    ''' Returns SPOUSE_GENDERCODEVALUES, which cannot be assigned to a GENDERCODEVALUES field under
    ''' Option Strict without an explicit conversion.
    ''' </summary>
    Public Shared Function SPOUSE_GENDERCODEVALUES_GetId(ByVal description As String) As ConstituentBatchRowEditForm3Data.SPOUSE_GENDERCODEVALUES
      Select Case description
      Case "Unknown"
        Return ConstituentBatchRowEditForm3Data.SPOUSE_GENDERCODEVALUES.Unknown
      Case "Male"
        Return ConstituentBatchRowEditForm3Data.SPOUSE_GENDERCODEVALUES.Male
      Case "Female"
        Return ConstituentBatchRowEditForm3Data.SPOUSE_GENDERCODEVALUES.Female
      Case Else
        Throw New System.ArgumentOutOfRangeException("description")
      End Select
    End Function
    
    ''' <summary>
    ''' Unlisted values fall through to String.Empty.
    ''' </summary>
    Public Shared Function SPOUSE_GENDERCODEVALUES_GetDescription(ByVal id As ConstituentBatchRowEditForm3Data.SPOUSE_GENDERCODEVALUES) As String
      Select Case id
      Case ConstituentBatchRowEditForm3Data.SPOUSE_GENDERCODEVALUES.Unknown
        Return "Unknown"
      Case ConstituentBatchRowEditForm3Data.SPOUSE_GENDERCODEVALUES.Male
        Return "Male"
      Case ConstituentBatchRowEditForm3Data.SPOUSE_GENDERCODEVALUES.Female
        Return "Female"
      Case Else
        Return String.Empty
      End Select
    End Function
    
  End Class
  
  <System.CodeDom.Compiler.GeneratedCodeAttribute("PrireRixWeb", "2010.7.1.0")>  _
  Public NotInheritable Class ConstituentBatchRowEditForm3
    
    ''' <summary>
    ''' Every load request this class creates carries this identifier, which tells the service which
    ''' form definition to load.
    ''' </summary>
    Private Shared ReadOnly _specId As System.Guid = New Guid("{7f70eb31-09b5-49c6-bbce-11fd923431c4}")
    
    Private Sub New()
      MyBase.New
    End Sub
    
    Public Shared ReadOnly Property SpecId As  _
            System.Guid
      Get
        Return _specId
      End Get
    End Property
    
    ''' <summary>
    ''' The returned request has no record ID yet, so the caller must fill in RecordID before
    ''' passing it to LoadData(provider, request).
    ''' </summary>
    Public Shared Function CreateLoadRequest(ByVal provider As  _
            DorveTecWebServiceProvider) As  _
            ServiceProxy.DataFormLoadRequest
      Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
    End Function
    
    ''' <summary>
    ''' A convenience overload that combines request creation, RecordID assignment and loading into
    ''' one call.
    ''' </summary>
    Public Shared Function LoadData(ByVal provider As  _
            DorveTecWebServiceProvider, ByVal recordID As  _
            String) As  _
            ConstituentBatchRowEditForm3Data
      Dim request As ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
      request.RecordID = recordID
      Return LoadData(provider, request)
    End Function
    
    ''' <summary>
    ''' Accepts a caller-built request, which allows other request fields to be set before
    ''' DataFormServices returns the typed form data.
    ''' </summary>
    Public Shared Function LoadData(ByVal provider As  _
            DorveTecWebServiceProvider, ByVal request As  _
            ServiceProxy.DataFormLoadRequest) As  _
            ConstituentBatchRowEditForm3Data
      Return DataFormServices.GetFormData(Of ConstituentBatchRowEditForm3Data)(provider, request)
    End Function
    
  End Class
  
End Namespace
