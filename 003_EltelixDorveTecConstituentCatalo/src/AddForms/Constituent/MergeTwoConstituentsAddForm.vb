' Wraps a server-side data form for merging two constituents. The codes class converts between the
' two fixed descriptions and their enum values. Each loader class builds a load request from its
' fixed spec GUID and fetches the typed form data through DataFormServices. The data class holds
' the form fields: it reads them from a DataFormItem in SetValues and writes them back in
' BuildDataFormItemForSave. A typical call order is LoadData, then editing the properties, then
' ToDataFormItem to get the item to save.
Imports System
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms


Namespace AddForms.Constituent


''' <summary>
''' Converts between the display strings and DELETESOURCECONSTITUENTVALUES in both directions, and
''' its private constructor means it cannot be instantiated.
''' </summary>
Public NotInheritable Class MergeTwoConstituentsAddFormCodes

    Private Sub New()
    End Sub

#Region "Static Methods"
	''' <summary>
	''' The descriptions are listed in enum order, so index 0 is Delete_Source_Constituent (0) and
	''' index 1 is Mark_Source_Constituent_Inactive (1), and each call builds a new array.
	''' </summary>
	Public Shared Function DELETESOURCECONSTITUENTVALUES_GetList() As String()
		Return New String() {"Delete source constituent", "Mark source constituent inactive"}
	End Function

    ''' <summary>
    ''' Only the two listed strings match exactly, so any other text, including Nothing, falls to
    ''' Case Else and throws ArgumentOutOfRangeException naming the description parameter.
    ''' </summary>
    Public Shared Function DELETESOURCECONSTITUENTVALUES_GetId(description As String) As MergeTwoConstituentsAddFormData.DELETESOURCECONSTITUENTVALUES
        Select Case description
            Case "Delete source constituent" : Return MergeTwoConstituentsAddFormData.DELETESOURCECONSTITUENTVALUES.Delete_Source_Constituent
            Case "Mark source constituent inactive" : Return MergeTwoConstituentsAddFormData.DELETESOURCECONSTITUENTVALUES.Mark_Source_Constituent_Inactive
            Case Else
                Throw New ArgumentOutOfRangeException("description")

        End Select
    End Function

    ''' <summary>
    ''' Does the reverse of GetId, but an undefined value, such as 5 cast to the enum, returns
    ''' String.Empty instead of throwing.
    ''' </summary>
    Public Shared Function DELETESOURCECONSTITUENTVALUES_GetDescription(id As MergeTwoConstituentsAddFormData.DELETESOURCECONSTITUENTVALUES) As String
        Select Case id
            Case MergeTwoConstituentsAddFormData.DELETESOURCECONSTITUENTVALUES.Delete_Source_Constituent : Return "Delete source constituent"
            Case MergeTwoConstituentsAddFormData.DELETESOURCECONSTITUENTVALUES.Mark_Source_Constituent_Inactive : Return "Mark source constituent inactive"
            Case Else
                Return String.Empty
        End Select
    End Function
#End Region

End Class


''' <summary>
''' Entry point for loading this form: it pairs the fixed spec GUID with a service provider to build
''' requests and fetch typed data.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class MergeTwoConstituentsAddForm
	''' <summary>
	''' Identifies this form spec to the service, and
	''' MergeTwoConstituentsAddFormData.DataFormInstanceID returns this same value.
	''' </summary>
	Private Shared ReadOnly _specId As Guid = New Guid("{13e223f3-6ec2-4f56-b3c8-ae3e713b737b}")

    Private Sub New()
    End Sub

#Region "Shared Methods"
	Public Shared ReadOnly Property SpecId As Guid
		Get
			Return _specId
		End Get
	End Property

	''' <summary>
	''' Callers can adjust the returned request before passing it to the two-argument LoadData.
	''' </summary>
	Public Shared Function CreateLoadRequest(provider As DorveTecWebServiceProvider) As DataFormLoadRequest
		Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
	End Function

	''' <summary>
	''' Builds a default request and hands it to the overload below, so both overloads end in the
	''' same service call.
	''' </summary>
	Public Shared Function LoadData(provider As DorveTecWebServiceProvider) As MergeTwoConstituentsAddFormData
		Dim request As DataFormLoadRequest = CreateLoadRequest(provider)

		Return LoadData(provider, request)
	End Function

	''' <summary>
	''' DataFormServices sends the request and returns the reply as a
	''' MergeTwoConstituentsAddFormData.
	''' </summary>
	Public Shared Function LoadData(provider As DorveTecWebServiceProvider, request As DataFormLoadRequest) As MergeTwoConstituentsAddFormData
		Return DataFormServices.GetFormData(Of MergeTwoConstituentsAddFormData)(provider, request)
	End Function
#End Region

End Class

''' <summary>
''' Holds one merge request's field values and converts them to and from the DataFormItem shape the
''' service exchanges.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class MergeTwoConstituentsAddFormData
    Inherits AddFormData

#Region "Public Enums"
	''' <summary>
	''' The numeric values 0 and 1 are what get stored, because BuildDataFormItemForSave writes the
	''' enum value itself.
	''' </summary>
	Public Enum DELETESOURCECONSTITUENTVALUES
		Delete_Source_Constituent = 0
		Mark_Source_Constituent_Inactive = 1
	End Enum
#End Region

#Region "Member Variables"
	Private _SOURCEID As Nullable(Of Guid)
	Private _TARGETID As Nullable(Of Guid)
	Private _CONFIGID As Nullable(Of Guid)
	''' <summary>
	''' A new instance starts with DELETESOURCE True and DELETESOURCECONSTITUENT set to Delete, and
	''' setting either one leaves the other unchanged.
	''' </summary>
	Private _DELETESOURCE As Nullable(Of Boolean) = True
	Private _CONSTITUENTINACTIVITYREASONCODEID As Nullable(Of Guid)
	Private _CONSTITUENTINACTIVITYDETAILS As String
    Private _DELETESOURCECONSTITUENT As DELETESOURCECONSTITUENTVALUES = DELETESOURCECONSTITUENTVALUES.Delete_Source_Constituent
#End Region

#Region "Constructors"
    Public Sub New()		
    End Sub

    ''' <summary>
    ''' If the reply or its DataFormItem is Nothing, every field keeps its default value.
    ''' </summary>
    Friend Sub New(ByVal reply As ServiceProxy.DataFormLoadReply, ByVal request As ServiceProxy.DataFormLoadRequest)
        If (reply IsNot Nothing) AndAlso (reply.DataFormItem IsNot Nothing) Then
            SetValues(reply.DataFormItem)
        End If				
    End Sub
	
    Public Sub New(dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        SetValues(dfi)
    End Sub

    ''' <summary>
    ''' Passes the XML text to the inherited string overload of SetValuesFromDataFormItem.
    ''' </summary>
    Public Sub New(dataFormItemXml As String)
        Me.SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

#End Region

#Region "Public Properties"
	Public Property SOURCEID As Nullable(Of Guid)
		Get
			Return _SOURCEID
		End Get
		Set(value As Nullable(Of Guid))
			_SOURCEID = value
		End Set
	End Property
	
	Public Property TARGETID As Nullable(Of Guid)
		Get
			Return _TARGETID
		End Get
		Set(value As Nullable(Of Guid))
			_TARGETID = value
		End Set
	End Property
	
	Public Property CONFIGID As Nullable(Of Guid)
		Get
			Return _CONFIGID
		End Get
		Set(value As Nullable(Of Guid))
			_CONFIGID = value
		End Set
	End Property
	
	Public Property DELETESOURCE As Nullable(Of Boolean)
		Get
			Return _DELETESOURCE
		End Get
		Set(value As Nullable(Of Boolean))
			_DELETESOURCE = value
		End Set
	End Property
	
	Public Property CONSTITUENTINACTIVITYREASONCODEID As Nullable(Of Guid)
		Get
			Return _CONSTITUENTINACTIVITYREASONCODEID
		End Get
		Set(value As Nullable(Of Guid))
			_CONSTITUENTINACTIVITYREASONCODEID = value
		End Set
	End Property
	
	Public Property CONSTITUENTINACTIVITYDETAILS As String
		Get
			Return _CONSTITUENTINACTIVITYDETAILS
		End Get
		Set(value As String)
			_CONSTITUENTINACTIVITYDETAILS = value
		End Set
	End Property
	
	Public Property DELETESOURCECONSTITUENT As DELETESOURCECONSTITUENTVALUES
		Get
			Return _DELETESOURCECONSTITUENT
		End Get
		Set(value As DELETESOURCECONSTITUENTVALUES)
			_DELETESOURCECONSTITUENT = value
		End Set
	End Property
	
    ''' <summary>
    ''' Returns the static spec GUID, so every instance reports the same form identity.
    ''' </summary>
    Public Overrides ReadOnly Property DataFormInstanceID As Guid
        Get
            Return MergeTwoConstituentsAddForm.SpecId
        End Get
    End Property

#End Region

    ''' <summary>
    ''' Builds a new DataFormItem on each call from the current property values.
    ''' </summary>
    Public Overrides Function ToDataFormItem() As DataFormItem
        Return BuildDataFormItemForSave()
    End Function

#Region "Private Methods"
    ''' <summary>
    ''' Each field is overwritten only when the item has a value that can be assigned to it, so
    ''' calling this on an existing instance keeps any fields the item lacks instead of resetting
    ''' them.
    ''' </summary>
    Friend Sub SetValues(dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        If dfi Is Nothing Then
            Return
        End If

        Dim oValue As Object = Nothing
        Dim dffv As DataFormFieldValue = Nothing
        Dim tString As String = Nothing
        Dim tGuid As Guid = Guid.Empty

        If dfi.TryGetValueForPropertyAssignment("SOURCEID", tGuid) Then
            Me.SOURCEID = tGuid
        End If

        tGuid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("TARGETID", tGuid) Then
            Me.TARGETID = tGuid
        End If

        tGuid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("CONFIGID", tGuid) Then
            Me.CONFIGID = tGuid
        End If

        Dim tBool As Boolean = False
        If dfi.TryGetValueForPropertyAssignment("DELETESOURCE", tBool) Then
            Me.DELETESOURCE = tBool
        End If

        tGuid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("CONSTITUENTINACTIVITYREASONCODEID", tGuid) Then
            Me.CONSTITUENTINACTIVITYREASONCODEID = tGuid
        End If

        tString = Nothing
        If dfi.TryGetValueForPropertyAssignment("CONSTITUENTINACTIVITYDETAILS", tString) Then
            Me.CONSTITUENTINACTIVITYDETAILS = tString
        End If

        oValue = Nothing

        dffv = Nothing
        ' The enum is read from the raw field value, and a missing field, Nothing or DBNull leaves
        ' the current value. Otherwise CType converts it, so a stored 1 becomes
        ' Mark_Source_Constituent_Inactive.
        If dfi.TryGetValue("DELETESOURCECONSTITUENT", dffv) Then
            If dffv IsNot Nothing Then
                oValue = dffv.Value

                If (oValue IsNot Nothing) AndAlso (oValue IsNot DBNull.Value) Then
                    If (TypeOf (oValue) Is String) Then
                        Me.DELETESOURCECONSTITUENT = CType(oValue, DELETESOURCECONSTITUENTVALUES)
                    Else
                        Me.DELETESOURCECONSTITUENT = CType(oValue, DELETESOURCECONSTITUENTVALUES)
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Nullable properties with no value box to Nothing and are left out by SetValueIfNotNull. For
    ''' example, an unset SOURCEID adds no SOURCEID entry. The enum can never be Nothing, so it is
    ''' always written.
    ''' </summary>
    Private Function BuildDataFormItemForSave() As DataFormItem
        Dim dataFormItem As New DataFormItem()
        Dim oValue As Object = Nothing

		oValue = SOURCEID 
		dataFormItem.SetValueIfNotNull("SOURCEID", oValue)

		oValue = TARGETID 
		dataFormItem.SetValueIfNotNull("TARGETID", oValue)

		oValue = CONFIGID 
		dataFormItem.SetValueIfNotNull("CONFIGID", oValue)

		oValue = DELETESOURCE 
		dataFormItem.SetValueIfNotNull("DELETESOURCE", oValue)

		oValue = CONSTITUENTINACTIVITYREASONCODEID 
		dataFormItem.SetValueIfNotNull("CONSTITUENTINACTIVITYREASONCODEID", oValue)

		oValue = CONSTITUENTINACTIVITYDETAILS 
		dataFormItem.SetValueIfNotNull("CONSTITUENTINACTIVITYDETAILS", oValue)

		oValue = DELETESOURCECONSTITUENT 
		dataFormItem.SetValueIfNotNull("DELETESOURCECONSTITUENT", oValue)

		Return dataFormItem
	End Function

	''' <summary>
	''' Routes the base-class hook to SetValues, so loading from an item follows the same per-field
	''' rules.
	''' </summary>
	Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As DataFormItem)		
		SetValues(dataFormItem)
	End Sub
#End Region

End Class

''' <summary>
''' Follows the same loading pattern as MergeTwoConstituentsAddForm, with its own spec GUID and
''' OrganizationAddFormData as the result type.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class OrganizationAddForm
	Private Shared ReadOnly _specId As Guid = New Guid("{ef5b7b77-7bed-4921-86d7-dbf3ba5c65d7}")

    Private Sub New()
    End Sub

#Region "Shared Methods"
	Public Shared ReadOnly Property SpecId As Guid
		Get
			Return _specId
		End Get
	End Property

	Public Shared Function CreateLoadRequest(provider As DorveTecWebServiceProvider) As DataFormLoadRequest
		Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
	End Function

	Public Shared Function LoadData(provider As DorveTecWebServiceProvider) As OrganizationAddFormData
		Dim request As DataFormLoadRequest = CreateLoadRequest(provider)

		Return LoadData(provider, request)
	End Function

	Public Shared Function LoadData(provider As DorveTecWebServiceProvider, request As DataFormLoadRequest) As OrganizationAddFormData
		Return DataFormServices.GetFormData(Of OrganizationAddFormData)(provider, request)
	End Function
#End Region

End Class

End Namespace
