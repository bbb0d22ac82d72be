Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace DataLists.TopLevel
    ''' <summary>
    ''' Client wrapper for the constituent smart-field list query view. It follows the same request
    ''' pattern as the other lists in this namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentSmartFieldList
        ''' <summary>
        ''' Private, so the class cannot be instantiated; it is used only through Shared members.
        ''' </summary>
        Private Sub New()
        End Sub
        ''' <summary>
        ''' Gets the unique identifier (System.Guid) that represents the query view spec
        ''' used to get smart fields for SmartFieldPickerControl
        ''' </summary>
        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property
        ''' <summary>
        ''' Fixed identifier of the smart-field query view, used by every request this class builds.
        ''' </summary>
        Private Shared ReadOnly _specId As Guid = New Guid("c511e6d7-55db-4ed0-9f8d-615df1b3800d")

        Private Shared Function CreateListRow(ByVal rowValues() As String) As ConstituentSmartFieldListRow
            Return New ConstituentSmartFieldListRow(rowValues)
        End Function

        ''' <summary>
        ''' Creates a new query view load request using the Metal API Data List API Service.
        ''' </summary>
        ''' <param name="provider">The Metal WebService provider, used to
        ''' create a web service proxy to use to make the service request.</param>
        ''' <returns>A new <see cref="DataListLoadRequest"/>, which can be used to return rows for this query view spec using
        ''' the data list API service.</returns>
        Public Shared Function CreateRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As DataListLoadRequest
            Return Eltelix.DorveTec.WebAPI.DataListServices.CreateDataListLoadRequest(provider, SpecId)
        End Function

        ''' <summary>
        ''' A Nothing filter leaves Parameters as CreateRequest set it. Otherwise the form built
        ''' from the filter replaces them.
        ''' </summary>
        Public Shared Function GetRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal filter As ConstituentSmartFieldListFilterData) As ConstituentSmartFieldListRow()
            Dim request As DataListLoadRequest = CreateRequest(provider)
            If (filter IsNot Nothing) Then
                request.Parameters = filter.BuildDataFormItemForFilter()
            End If
            Return GetRows(provider, request)
        End Function

        ''' <summary>
        ''' Lets the caller change a request from CreateRequest first. The filter overload also ends
        ''' here.
        ''' </summary>
        Public Shared Function GetRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As ConstituentSmartFieldListRow()
            Return Eltelix.DorveTec.WebAPI.DataListServices.GetListRows(Of ConstituentSmartFieldListRow)(provider, _rowFactoryDelegate, request)
        End Function
        ''' <summary>
        ''' Created once and shared across every GetRows call.
        ''' </summary>
        Private Shared ReadOnly _rowFactoryDelegate As Eltelix.DorveTec.WebAPI.DataListRowFactoryDelegate(Of ConstituentSmartFieldListRow) = AddressOf ConstituentSmartFieldList.CreateListRow
    End Class

End Namespace
