Option Strict Off
Option Explicit On

Imports Eltelix.DorveTec.WebApi.Client
Imports Eltelix.DorveTec.XmlTypes.DataListFilter
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.WebAPI

Namespace ViewForms.InteractionCategory

'''<summary> 
'''Represents the ViewForm which loads data for records from the Interaction Subcategory Page Expression view form.
'''</summary> 
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
Public NotInheritable Class InteractionSubcategoryPageExpressionViewForm
 ''' <summary>
 ''' Only shared members are exposed, and the private constructor keeps callers from creating
 ''' instances.
 ''' </summary>
 Private Sub New()
 End Sub

    ''' <summary> 
    ''' The form ID associated with the Interaction Subcategory Page Expression view form.
    ''' </summary> 
    Public Shared ReadOnly Property SpecId() As Guid
        Get
            Return _specId
        End Get
    End Property
    ''' <summary>
    ''' This GUID identifies the server form to load. DataFormInstanceID on the data class returns
    ''' the same value, so the two must stay equal.
    ''' </summary>
    Private Shared ReadOnly _specId As New Guid("78c1bdd4-be79-466d-a15d-98769974d64d")

    ''' <summary> 
    ''' Constructs a new DataFormLoadRequest instance that can be used to load data using the Interaction Subcategory Page Expression view form.
    ''' </summary> 
    Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
        Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
    End Function

    ''' <summary> 
    ''' Loads data for a record using the Interaction Subcategory Page Expression view form.
    ''' </summary> 
    ''' <param name="recordId">Record ID for which to load the data.</param>
    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordId As String) As InteractionSubcategoryPageExpressionViewFormData
        ' The record ID is checked before any request is built, so a rejected ID never reaches the
        ' service.
        DataFormServices.ValidateRecordId(recordId)
        Dim request As DataFormLoadRequest = CreateRequest(provider)
        request.RecordID = recordId
        Return LoadData(provider, request)
    End Function

    ''' <summary> 
    ''' Loads data for a record using the Interaction Subcategory Page Expression view form.
    ''' </summary> 
    ''' <param name="request">DataFormLoadRequest object with the RecordID property set to the appropriate value for the record to load.</param>
    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As InteractionSubcategoryPageExpressionViewFormData
        ' This overload sends the request as given and does not check or change RecordID, so the
        ' caller must set it.
        Return DataFormServices.GetFormData(Of InteractionSubcategoryPageExpressionViewFormData)(provider, request)
    End Function
End Class

'''<summary> 
'''Represents the data for records from the Interaction Subcategory Page Expression view form.
'''</summary> 
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
Public NotInheritable Class InteractionSubcategoryPageExpressionViewFormData
    Inherits ViewFormData

    ''' <summary> 
    ''' Creates a new InteractionSubcategoryPageExpressionViewFormData object.
    ''' </summary> 
    Public Sub New()
    End Sub

 
    ''' <summary> 
    ''' Creates a InteractionSubcategoryPageExpressionViewFormData object based on the specified DataFormLoadReply.
    ''' </summary> 
    Public Sub New(ByVal reply As DataFormLoadReply)
      ' A null reply, or one without an item, gives an object whose properties all stay Nothing
      ' instead of an exception.
      If reply Is Nothing OrElse reply.DataFormItem Is Nothing Then Return
      SetValues(reply.DataFormItem)
    End Sub

    ''' <summary> 
    ''' Creates an InteractionSubcategoryPageExpressionViewFormData based on the specified DataFormItem XML.
    ''' </summary> 
    Public Sub New(ByVal dataFormItemXml As String)
      SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

    ''' <summary> 
    ''' Gets the data form instance id associated with this FormData. 
    ''' </summary> 
    ''' <returns>DataFormInstanceID associated with this FormData</returns> 
    Public Overrides ReadOnly Property DataFormInstanceID As System.Guid
        Get
            Return InteractionSubcategoryPageExpressionViewForm.SpecId
        End Get
    End Property

    ''' <summary>
    ''' A field is copied only when the item contains it. A missing field leaves its property
    ''' untouched, so calling this again on a filled object keeps older values for absent fields.
    ''' </summary>
    Friend Sub SetValues(ByVal dfi As DataFormItem)
        Dim tmpValue As Object = Nothing
		Dim dataFormFieldValue As DataFormFieldValue = Nothing
		Dim strValue As String = Nothing

        strValue = Nothing
        If dfi.TryGetValueForPropertyAssignment("CATEGORYNAME", strValue) Then
            Me.CATEGORYNAME = strValue
        End If
        tmpValue = Nothing
		dataFormFieldValue = Nothing
        ' Null and DBNull leave NUMSUBCATEGORIES unset. A string value goes through the
        ' list-string converter, and any other value is cast straight to a nullable Int32.
        If dfi.TryGetValue("NUMSUBCATEGORIES", dataFormFieldValue) Then
            If (dataFormFieldValue IsNot Nothing) Then
                tmpValue = dataFormFieldValue.Value
                If ((tmpValue IsNot Nothing) _
                            AndAlso (tmpValue IsNot System.DBNull.Value)) Then
                    If (TypeOf tmpValue Is String) Then
                        Me.NUMSUBCATEGORIES = DataListUtility.DataListStringValueToInt(CType(tmpValue, System.String))
                    Else
                        Me.NUMSUBCATEGORIES = CType(tmpValue, System.Nullable(Of Global.System.Int32))
                    End If
                End If
            End If
        End If
        ' Byte is not nullable, so this starts at 0. SORTMETHODCODE is left Nothing only when the
        ' lookup fails.
        Dim value02 As Byte = Nothing
        If dfi.TryGetValueForPropertyAssignment("SORTMETHODCODE", value02) Then
            Me.SORTMETHODCODE = value02
        End If
    End Sub

    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
       SetValues(dataFormItem)
    End Sub

    Public Property CATEGORYNAME() As String
        Get
            Return _CATEGORYNAME
        End Get
        Set(ByVal value As String)
            _CATEGORYNAME = value
        End Set
    End Property
    Private _CATEGORYNAME As String

    Public Property NUMSUBCATEGORIES() As Global.System.Nullable(Of Global.System.Int32)
        Get
            Return _NUMSUBCATEGORIES
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.Int32))
            _NUMSUBCATEGORIES = value
        End Set
    End Property
    Private _NUMSUBCATEGORIES As Global.System.Nullable(Of Global.System.Int32)

    Public Property SORTMETHODCODE() As Global.System.Nullable(Of Global.System.Byte)
        Get
            Return _SORTMETHODCODE
        End Get
        Set(ByVal value As Global.System.Nullable(Of Global.System.Byte))
            _SORTMETHODCODE = value
        End Set
    End Property
    Private _SORTMETHODCODE As Global.System.Nullable(Of Global.System.Byte)


End Class
End Namespace
