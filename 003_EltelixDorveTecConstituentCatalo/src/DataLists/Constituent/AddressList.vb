' Typed access to three data lists about a constituent's addresses and education history, where
' each list class builds a load request from its shared SpecId, scopes it to one record through
' ContextRecordID, and hands a row factory to DataListServices.GetListRows. The service returns
' each row as a string array, and the factory passes it to a Friend row constructor that converts
' the values by position into typed properties. AddressList2 also accepts an
' AddressList2FilterData, whose values are turned into request parameters only when at least one
' is present. The list and request helpers are all shared methods, and the row classes are plain
' serializable holders.
#Region " BBMetalWeb Version 2010.7.1.0 "

Option Strict Off
Option Explicit On

Imports System
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

#Region "DataLists"

Namespace DataLists.Constituent
''' <summary>
''' Shared entry point for the address data list, with AddressListRow as its row type.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
Public NotInheritable Class AddressList
    
    ''' <summary>
    ''' Private, so the class is only a holder for shared members.
    ''' </summary>
    Private Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Shared ReadOnly identifier of the data list, used both to create the load request and to
    ''' validate the column count of each row.
    ''' </summary>
    Private Shared ReadOnly _specId As Guid
    
    ''' <summary>
    ''' Created once for the class; GetListRows receives it so that each raw string array from the
    ''' service can be converted into an AddressListRow.
    ''' </summary>
    Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of AddressListRow) = AddressOf CreateListRow
    
    Public Shared ReadOnly Property SpecId() As Guid
        Get
            Return _specId
        End Get
    End Property
    
    ''' <summary>
    ''' Adapter that matches DataListRowFactoryDelegate, so the Friend row constructor can be
    ''' reached from DataListServices.
    ''' </summary>
    Private Shared Function CreateListRow(ByVal rowValues() As String) As AddressListRow
        Return New AddressListRow(rowValues)
    End Function
    
    ''' <summary>
    ''' Returns a request for this list's SpecId without a context record; callers can fill it in
    ''' and pass it to the request-based GetRows.
    ''' </summary>
    Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataListLoadRequest
        Return Eltelix.DorveTec.WebAPI.DataListServices.CreateDataListLoadRequest(provider, AddressList.SpecId)
    End Function
    
    ''' <summary>
    ''' Convenience overload for the common case that creates the request, scopes it to one record
    ''' and loads it.
    ''' </summary>
    Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As AddressListRow()
        ' A null or empty recordID is rejected before any service call, because this list cannot
        ' load without a context record.
        If (String.IsNullOrEmpty(recordID)) Then
            Throw (New ArgumentException("recordID is required for this datalist.", "recordID"))
        Else
            Dim request As ServiceProxy.DataListLoadRequest = AddressList.CreateRequest(provider)
            '---- add the record-id to the request's context-record-id
            request.ContextRecordID = recordID
            ' Delegates to the overload below, so both paths convert rows the same way.
            Return AddressList.GetRows(provider, request)
        End If
    End Function
    
    Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataListLoadRequest) As AddressListRow()
        ' Uses the shared factory delegate, which makes the returned array element type
        ' AddressListRow.
        Return Eltelix.DorveTec.WebAPI.DataListServices.GetListRows(Of AddressListRow)(provider, AddressList._rowFactoryDelegate, request)
    End Function
End Class
''' <summary>
''' One address row, with values set once by the Friend constructor from service output or through
''' the public setters.
''' </summary>
<System.Serializable(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
Public NotInheritable Class AddressListRow
    
    Private _ID As Guid
    
    Private _Type As String
    
    Private _IsGeocoded As Boolean
    
    Private _PendingGeocode As Boolean
    
    Private _InvalidGeocode As Boolean
    
    Private _MapContextID As String
    
    Public Property ID() As Guid
        Get
            Return Me._ID
        End Get
        Set
            Me._ID = value
        End Set
    End Property
    
    Public Property Type() As String
        Get
            Return Me._Type
        End Get
        Set
            Me._Type = value
        End Set
    End Property
    
    Public Property IsGeocoded() As Boolean
        Get
            Return Me._IsGeocoded
        End Get
        Set
            Me._IsGeocoded = value
        End Set
    End Property
    
    Public Property PendingGeocode() As Boolean
        Get
            Return Me._PendingGeocode
        End Get
        Set
            Me._PendingGeocode = value
        End Set
    End Property
    
    Public Property InvalidGeocode() As Boolean
        Get
            Return Me._InvalidGeocode
        End Get
        Set
            Me._InvalidGeocode = value
        End Set
    End Property
    
    Public Property MapContextID() As String
        Get
            Return Me._MapContextID
        End Get
        Set
            Me._MapContextID = value
        End Set
    End Property
    
    ''' <summary>
    ''' Public parameterless constructor so that callers outside the assembly can build a row by
    ''' hand; the value constructor is Friend.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    Friend Sub New(ByVal dataListRowValues() As String)
        MyBase.New
        ' Checks the incoming array against the expected column count for SpecId before any
        ' position is read.
        Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(5, dataListRowValues, AddressList.SpecId)
        ' Position 0 holds the address Guid as text, converted through DataListUtility; positions
        ' 1 and 5 are stored as raw strings.
        Me._ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
        Me._Type = dataListRowValues(1)
        ' Positions 2 to 4 hold the three geocode flags as text, each converted through
        ' DataListUtility.DataListStringValueToBool.
        Me._IsGeocoded = DataListUtility.DataListStringValueToBool(dataListRowValues(2))
        Me._PendingGeocode = DataListUtility.DataListStringValueToBool(dataListRowValues(3))
        Me._InvalidGeocode = DataListUtility.DataListStringValueToBool(dataListRowValues(4))
        Me._MapContextID = dataListRowValues(5)
    End Sub
End Class

''' <summary>
''' Address list variant that adds a filter and an IsFormer column to AddressList.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
Public NotInheritable Class AddressList2
    
    Private Sub New()
        MyBase.New
    End Sub
    
    Private Shared ReadOnly _specId As Guid
    
    Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of AddressList2Row) = AddressOf CreateListRow
    
    Public Shared ReadOnly Property SpecId() As Guid
        Get
            Return _specId
        End Get
    End Property
    
    Private Shared Function CreateListRow(ByVal rowValues() As String) As AddressList2Row
        Return New AddressList2Row(rowValues)
    End Function
    
    Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataListLoadRequest
        Return Eltelix.DorveTec.WebAPI.DataListServices.CreateDataListLoadRequest(provider, AddressList2.SpecId)
    End Function
    
    ''' <summary>
    ''' As in AddressList.GetRows, a record id is required; a filter may be passed as Nothing.
    ''' </summary>
    Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String, ByVal filter As AddressList2FilterData) As AddressList2Row()
        If (String.IsNullOrEmpty(recordID)) Then
            Throw (New ArgumentException("recordID is required for this datalist.", "recordID"))
        Else
            Dim request As ServiceProxy.DataListLoadRequest = AddressList2.CreateRequest(provider)
            '---- add the record-id to the request's context-record-id
            request.ContextRecordID = recordID
            ' A Nothing filter leaves request.Parameters untouched, and so does a filter whose
            ' builder returns Nothing.
            If (Not (filter) Is Nothing) Then
                request.Parameters = filter.BuildDataFormItemForFilter
            End If
            Return AddressList2.GetRows(provider, request)
        End If
    End Function
    
    Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataListLoadRequest) As AddressList2Row()
        Return Eltelix.DorveTec.WebAPI.DataListServices.GetListRows(Of AddressList2Row)(provider, AddressList2._rowFactoryDelegate, request)
    End Function
End Class
''' <summary>
''' Row for AddressList2, laid out like AddressListRow with IsFormer added at position 6.
''' </summary>
<System.Serializable(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
Public NotInheritable Class AddressList2Row
    
    Private _ID As Guid
    
    Private _Type As String
    
    Private _IsGeocoded As Boolean
    
    Private _PendingGeocode As Boolean
    
    Private _InvalidGeocode As Boolean
    
    Private _MapContextID As String
    
    Private _IsFormer As Boolean
    
    Public Property ID() As Guid
        Get
            Return Me._ID
        End Get
        Set
            Me._ID = value
        End Set
    End Property
    
    Public Property Type() As String
        Get
            Return Me._Type
        End Get
        Set
            Me._Type = value
        End Set
    End Property
    
    Public Property IsGeocoded() As Boolean
        Get
            Return Me._IsGeocoded
        End Get
        Set
            Me._IsGeocoded = value
        End Set
    End Property
    
    Public Property PendingGeocode() As Boolean
        Get
            Return Me._PendingGeocode
        End Get
        Set
            Me._PendingGeocode = value
        End Set
    End Property
    
    Public Property InvalidGeocode() As Boolean
        Get
            Return Me._InvalidGeocode
        End Get
        Set
            Me._InvalidGeocode = value
        End Set
    End Property
    
    Public Property MapContextID() As String
        Get
            Return Me._MapContextID
        End Get
        Set
            Me._MapContextID = value
        End Set
    End Property
    
    Public Property IsFormer() As Boolean
        Get
            Return Me._IsFormer
        End Get
        Set
            Me._IsFormer = value
        End Set
    End Property
    
    Public Sub New()
        MyBase.New
    End Sub
    
    Friend Sub New(ByVal dataListRowValues() As String)
        MyBase.New
        ' Validates against the count expected for AddressList2.SpecId before positions 0 through
        ' 6 are read.
        Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(6, dataListRowValues, AddressList2.SpecId)
        Me._ID = DataListUtility.DataListStringValueToGuid(dataListRowValues(0))
        Me._Type = dataListRowValues(1)
        Me._IsGeocoded = DataListUtility.DataListStringValueToBool(dataListRowValues(2))
        Me._PendingGeocode = DataListUtility.DataListStringValueToBool(dataListRowValues(3))
        Me._InvalidGeocode = DataListUtility.DataListStringValueToBool(dataListRowValues(4))
        Me._MapContextID = dataListRowValues(5)
        Me._IsFormer = DataListUtility.DataListStringValueToBool(dataListRowValues(6))
    End Sub
End Class

''' <summary>
''' Filter values for AddressList2, serialized into request parameters by
''' BuildDataFormItemForFilter.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
<System.Serializable()>  _
Public NotInheritable Class AddressList2FilterData
    
    Private _INCLUDEFORMER As Nullable(Of Boolean)
    
    Public Sub New()
        MyBase.New
        ' INCLUDEFORMER starts as False rather than Nothing, so a new filter sends an explicit
        ' value unless the caller clears it.
        Me._INCLUDEFORMER = New Nullable(Of Boolean)(false)
    End Sub
    
    Public Property INCLUDEFORMER() As Nullable(Of Boolean)
        Get
            Return Me._INCLUDEFORMER
        End Get
        Set
            Me._INCLUDEFORMER = value
        End Set
    End Property
    
    ''' <summary>
    ''' Builds the DataFormItem placed in request.Parameters, or returns Nothing so that GetRows
    ''' sends no parameters.
    ''' </summary>
    Friend Function BuildDataFormItemForFilter() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
        Dim resultItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
        Dim formValue As Object = Nothing
        formValue = Me.INCLUDEFORMER
        ' Adds the value under the key "INCLUDEFORMER" through SetValueIfNotNull; for example,
        ' setting INCLUDEFORMER to Nothing before calling is intended to leave the item without
        ' that value.
        resultItem.SetValueIfNotNull("INCLUDEFORMER", formValue)
        ' If no value was added, Values is Nothing or empty and the function returns Nothing
        ' instead of an empty item.
        If ((resultItem.Values Is Nothing)  _
                    OrElse (resultItem.Values.Count = 0)) Then
            Return Nothing
        Else
            Return resultItem
        End If
    End Function
End Class

''' <summary>
''' Data list for a constituent's affiliated education history, with the same SpecId, factory and
''' request pattern as AddressList.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
Public NotInheritable Class AffiliatedEducationHistoryList
    
    Private Sub New()
        MyBase.New
    End Sub
    
    Private Shared ReadOnly _specId As Guid
    
    Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of AffiliatedEducationHistoryListRow) = AddressOf CreateListRow
    
    Public Shared ReadOnly Property SpecId() As Guid
        Get
            Return _specId
        End Get
    End Property
    
    Private Shared Function CreateListRow(ByVal rowValues() As String) As AffiliatedEducationHistoryListRow
        Return New AffiliatedEducationHistoryListRow(rowValues)
    End Function
    
    Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataListLoadRequest
        Return Eltelix.DorveTec.WebAPI.DataListServices.CreateDataListLoadRequest(provider, AffiliatedEducationHistoryList.SpecId)
    End Function
    
    ''' <summary>
    ''' Throws ArgumentException for a null or empty recordID; otherwise the request is scoped to
    ''' that record and loaded through the overload below.
    ''' </summary>
    Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As AffiliatedEducationHistoryListRow()
        If (String.IsNullOrEmpty(recordID)) Then
            Throw (New ArgumentException("recordID is required for this datalist.", "recordID"))
        Else
            Dim request As ServiceProxy.DataListLoadRequest = AffiliatedEducationHistoryList.CreateRequest(provider)
            '---- add the record-id to the request's context-record-id
            request.ContextRecordID = recordID
            Return AffiliatedEducationHistoryList.GetRows(provider, request)
        End If
    End Function
    
    Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataListLoadRequest) As AffiliatedEducationHistoryListRow()
        Return Eltelix.DorveTec.WebAPI.DataListServices.GetListRows(Of AffiliatedEducationHistoryListRow)(provider, AffiliatedEducationHistoryList._rowFactoryDelegate, request)
    End Function
End Class
End Namespace

#End Region

#End Region
