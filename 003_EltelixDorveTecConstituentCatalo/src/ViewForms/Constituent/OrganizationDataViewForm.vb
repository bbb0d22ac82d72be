' Loads the organization data view form for one record and holds its values.
' OrganizationDataViewForm has only shared members. Its record-ID LoadData validates the ID,
' builds a request for the form's spec ID through CreateRequest and sets RecordID. It then hands
' the request to the request overload of LoadData, which asks DataFormServices.GetFormData for an
' OrganizationDataViewFormData. That data class keeps each field as a nullable property. It fills
' the two counts from the raw field value and the rest through typed lookups.
Option Explicit On
Option Strict On

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes

Namespace ViewForms.Constituent
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class OrganizationDataViewForm
	
    ''' <summary>
    ''' The ID of this View Control or View Form.
    ''' </summary>
    Private Shared ReadOnly _specId As Guid
	
    ''' <summary>
    ''' Private, so the class cannot be instantiated; all use goes through its Shared members.
    ''' </summary>
    Private Sub New()
        MyBase.new()
    End Sub
	
    ''' <summary>
    ''' The ID of this View Control or View Form.
    ''' </summary>
    Public Shared ReadOnly Property SpecId As Guid
        Get
            Return _specId
        End Get
    End Property
	
    ''' <summary>
    ''' Builds a load request bound to this form's spec ID. A caller can adjust the request and then
    ''' pass it to the request overload of LoadData.
    ''' </summary>
    Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
        Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
    End Function

    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As OrganizationDataViewFormData

        ' The ID goes through DataFormServices.ValidateRecordId before any request is built.
        DataFormServices.ValidateRecordId(recordId)

        Dim request As ServiceProxy.DataFormLoadRequest = CreateRequest(provider)
        ' CreateRequest takes no record, so the ID is attached here before the request is sent.
        request.RecordID = recordId

        Return LoadData(provider, request)
    End Function

    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataFormLoadRequest) As OrganizationDataViewFormData
        ' The type argument tells DataFormServices which data class to build from the reply.
        Return DataFormServices.GetFormData(Of OrganizationDataViewFormData)(provider, request)
    End Function
End Class

''' <summary>
''' Data class paired with OrganizationDataViewForm through DataFormInstanceID.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class OrganizationDataViewFormData
    Inherits ViewFormData

    Private _INDUSTRY As String
    Public Property INDUSTRY As String
        Get
            Return _INDUSTRY
        End Get
        Set(ByVal value As String)
            _INDUSTRY = value
        End Set
    End Property
        
    ''' <summary>
    ''' Both counts are Nullable, so an absent or DBNull value stays distinct from zero.
    ''' </summary>
    Private _NUMEMPLOYEES As System.Nullable(Of Integer)
    Public Property NUMEMPLOYEES As System.Nullable(Of Integer)
        Get
            Return _NUMEMPLOYEES
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            _NUMEMPLOYEES = value
        End Set
    End Property
        
    Private _NUMSUBSIDIARIES As System.Nullable(Of Integer)
    Public Property NUMSUBSIDIARIES As System.Nullable(Of Integer)
        Get
            Return _NUMSUBSIDIARIES
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            _NUMSUBSIDIARIES = value
        End Set
    End Property
        
    Private _PARENTCORP As String
    Public Property PARENTCORP As String
        Get
            Return _PARENTCORP
        End Get
        Set(ByVal value As String)
            _PARENTCORP = value
        End Set
    End Property
        
    Private _WEBADDRESS As String
    Public Property WEBADDRESS As String
        Get
            Return _WEBADDRESS
        End Get
        Set(ByVal value As String)
            _WEBADDRESS = value
        End Set
    End Property
        
    Private _ISPRIMARY As System.Nullable(Of Boolean)
    Public Property ISPRIMARY As System.Nullable(Of Boolean)
        Get
            Return _ISPRIMARY
        End Get
        Set(ByVal value As System.Nullable(Of Boolean))
            _ISPRIMARY = value
        End Set
    End Property
        
    Public Sub New()
        MyBase.new()
    End Sub

    ''' <summary>
    ''' Creates a new instance using the values from a data form load reply.
    ''' </summary>
    Public Sub New(ByVal reply As ServiceProxy.DataFormLoadReply)
        MyBase.new()

        ' A missing reply or DataFormItem yields an instance with every property Nothing, not an
        ' error.
        If ((Not (reply) Is Nothing) AndAlso (Not (reply.DataFormItem) Is Nothing)) Then
            Me.SetValues(reply.DataFormItem)
        End If
    End Sub

    ''' <summary>
    ''' Creates a new instance using the values from a data form item xml string.
    ''' </summary>
    Public Sub New(ByVal dataFormItemXml As String)
        MyBase.new()
        ' The XML string goes to the base class's String overload of SetValuesFromDataFormItem.
        Me.SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

    ''' <summary>
    ''' Gets the ID of the data form class that this form data represents.
    ''' </summary>
    Public Overrides ReadOnly Property DataFormInstanceID() As Guid
        Get
            Return OrganizationDataViewForm.SpecId
        End Get
    End Property

    ''' <summary>
    ''' Uses one lookup per field name and assigns only on success, so absent fields keep their
    ''' prior values; dfi must not be Nothing.
    ''' </summary>
    Friend Overloads Sub SetValues(ByVal dfi As DataForms.DataFormItem)
        ' dim arguments used in property setting below.
        Dim obj As Object = Nothing
        Dim dffv As DataForms.DataFormFieldValue = Nothing
        Dim strArg As String = Nothing
        Dim boolArg As Boolean

            ' obj and dffv serve the two integer fields, which are converted here from the raw
            ' field value.
            obj = Nothing
            dffv = Nothing
            strArg = Nothing

            If dfi.TryGetValueForPropertyAssignment("INDUSTRY", strArg) Then
                Me.INDUSTRY = strArg
            End If          

            obj = Nothing
            dffv = Nothing

            If dfi.TryGetValue("NUMEMPLOYEES", dffv) Then
                If (Not (dffv) Is Nothing) Then
                    obj = dffv.Value

                    ' Nothing or DBNull leaves NUMEMPLOYEES unchanged, and a string is converted
                    ' by DataListUtility.DataListStringValueToInt. Anything else is unboxed with
                    ' DirectCast, which throws InvalidCastException for a boxed type other than
                    ' Integer. A boxed Long here would stop SetValues before NUMSUBSIDIARIES and
                    ' the later fields are set.
                    If (Not (obj) Is Nothing) AndAlso (Not (obj) Is DBNull.Value) Then
                        If (TypeOf obj Is String) Then
                            Me.NUMEMPLOYEES = DataListUtility.DataListStringValueToInt(DirectCast(obj, System.String))
                        Else
                            Me.NUMEMPLOYEES = DirectCast(obj, System.Nullable(Of Integer))
                        End If
                    End If
                End If
            End If

            ' NUMSUBSIDIARIES follows the same path, so both holders are cleared again first.
            obj = Nothing
            dffv = Nothing

            If dfi.TryGetValue("NUMSUBSIDIARIES", dffv) Then
                If (Not (dffv) Is Nothing) Then
                    obj = dffv.Value

                    If (Not (obj) Is Nothing) AndAlso (Not (obj) Is DBNull.Value) Then
                        If (TypeOf obj Is String) Then
                            Me.NUMSUBSIDIARIES = DataListUtility.DataListStringValueToInt(DirectCast(obj, System.String))
                        Else
                            Me.NUMSUBSIDIARIES = DirectCast(obj, System.Nullable(Of Integer))
                        End If
                    End If
                End If
            End If

            strArg = Nothing

            If dfi.TryGetValueForPropertyAssignment("PARENTCORP", strArg) Then
                Me.PARENTCORP = strArg
            End If          

            strArg = Nothing

            If dfi.TryGetValueForPropertyAssignment("WEBADDRESS", strArg) Then
                Me.WEBADDRESS = strArg
            End If          

            ' False is only the starting value; ISPRIMARY is assigned only when the lookup
            ' succeeds.
            boolArg = False

            If dfi.TryGetValueForPropertyAssignment("ISPRIMARY", boolArg) Then
                Me.ISPRIMARY = boolArg
            End If          
    
    End Sub

    ''' <summary>
    ''' Forwards the ViewFormData entry point to SetValues.
    ''' </summary>
    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        Me.SetValues(dataFormItem)
    End Sub
End Class
End Namespace
