Option Strict Off
Option Explicit On

Imports System

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec

Namespace DataLists.TopLevel

    ''' <summary>
    ''' The specification ID for the data list is <c>1ada419d-a4cd-4ab0-856f-dfc2787dac11</c>.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class AdHocQueryList

        ''' <summary>
        ''' Private because every member is Shared.
        ''' </summary>
        Private Sub New()
            ' This ensures that no instances can be created.
        End Sub

        ''' <summary>
        ''' The specification ID for the data list is <c>1ada419d-a4cd-4ab0-856f-dfc2787dac11</c>.
        ''' </summary>
        Public Shared ReadOnly Property SpecId As Guid
            Get
                Return _specId
            End Get
        End Property
        ''' <summary>
        ''' Shared and ReadOnly, so every request from this class names the same list.
        ''' </summary>
        Private Shared ReadOnly _specId As Guid = New Guid("1ada419d-a4cd-4ab0-856f-dfc2787dac11")

        ''' <summary>
        ''' One raw row, in server column order, becomes one AdHocQueryListRow.
        ''' </summary>
        Private Shared Function CreateListRow(ByVal rowValues As String()) As AdHocQueryListRow
            Return New AdHocQueryListRow(rowValues)
        End Function

        ''' <summary>
        ''' Constructs a <see cref="DataListLoadRequest" /> object that may be used to retrieve rows from the data list with specification ID of
        ''' <c>1ada419d-a4cd-4ab0-856f-dfc2787dac11</c>.
        ''' </summary>
        ''' <param name="provider">An initialized <see cref="DorveTecWebServiceProvider" /> instance.</param>
        ''' <returns>An initialized <see cref="DataListLoadRequest" /> instance that may be used to retrieve data list rows.</returns>
        ''' <seealso cref="AdHocQueryList.GetRows(DorveTecWebServiceProvider,ServiceProxy.DataListLoadRequest)">GetRows(DorveTecWebServiceProvider,DataListLoadRequest) method</seealso>
        Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest

            ' The request always targets this list; GetRows may then fill in parameters from a
            ' filter.
            Return DataListServices.CreateDataListLoadRequest(provider, SpecId)

        End Function

        ''' <summary>
        ''' Retrieves data rows from the data list with specification ID of <c>1ada419d-a4cd-4ab0-856f-dfc2787dac11</c>
        ''' and returns the rows retrieved.
        ''' </summary>
        ''' <param name="provider">An initialized <see cref="DorveTecWebServiceProvider" /> object.</param>
        ''' <param name="filter">The data passed to the load extension. Use an instance of <see cref="AdHocQueryListFilterData" /> to specify the list's parameters.</param>
        ''' <returns>Zero or more <see cref="AdHocQueryListRow" /> objects.</returns>
        ''' <seealso cref="AdHocQueryList.GetRows(DorveTecWebServiceProvider,ServiceProxy.DataListLoadRequest)">GetRows(DorveTecWebServiceProvider,DataListLoadRequest) method</seealso>
        Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal filter As AdHocQueryListFilterData) As AdHocQueryListRow()
            ' Unlike the other lists here, no record ID is needed; the list's inputs come only
            ' from the filter.
            Dim request As DataListLoadRequest = CreateRequest(provider)
            ' With no filter, the request keeps the parameters CreateRequest gave it, so no filter
            ' values are sent.
            If filter IsNot Nothing Then
                request.Parameters = filter.BuildDataFormItemForFilter()
            End If
            Return GetRows(provider, request)
        End Function

        ''' <summary>
        ''' Retrieves data rows from the data list with specification ID of <c>1ada419d-a4cd-4ab0-856f-dfc2787dac11</c>
        ''' and returns the rows retrieved. This method allows you more control over the parameters that are passed to the data list's
        ''' load extension. To ensure you have the correct parameters, use the
        ''' <see cref="AdHocQueryList.CreateRequest(DorveTecWebServiceProvider)">CreateRequest</see> method to
        ''' create the <see cref="DataListLoadRequest" /> object used when calling this method.
        ''' </summary>
        ''' <param name="provider">An initialized <see cref="DorveTecWebServiceProvider" /> object.</param>
        ''' <param name="request">An initialized <see cref="DataListLoadRequest" /> object.</param>
        ''' <returns>Zero or more <see cref="AdHocQueryListRow" /> objects.</returns>
        ''' <seealso cref="AdHocQueryList.CreateRequest(DorveTecWebServiceProvider)">CreateRequest method</seealso>
        Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As AdHocQueryListRow()
            ' Every raw row goes through _rowFactoryDelegate into a typed row.
            Return DataListServices.GetListRows( _
                Of AdHocQueryListRow)( _
                provider, _rowFactoryDelegate, request)
        End Function

        ''' <summary>
        ''' Built once from CreateListRow and shared by both GetRows overloads.
        ''' </summary>
        Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of AdHocQueryListRow) = _
        AddressOf AdHocQueryList.CreateListRow

    End Class

End Namespace
