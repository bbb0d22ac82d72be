Option Strict Off
Option Explicit On

Imports System

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec

Namespace DataLists.SimpleDataList

    ''' <summary>
    ''' The specification ID for the data list is <c>5d779661-6c56-49fd-80c7-3aca41c15280</c>.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class SimpleDataListParametersList

        ''' <summary>
        ''' Private because every member is Shared; the class only groups the spec ID, the request
        ''' builder and the row readers.
        ''' </summary>
        Private Sub New()
            ' This ensures that no instances can be created.
        End Sub

        ''' <summary>
        ''' The specification ID for the data list is <c>5d779661-6c56-49fd-80c7-3aca41c15280</c>.
        ''' </summary>
        Public Shared ReadOnly Property SpecId As Guid
            Get
                Return _specId
            End Get
        End Property
        ''' <summary>
        ''' Shared and ReadOnly, so every request built here and every column-count check below name
        ''' the same data list.
        ''' </summary>
        Private Shared ReadOnly _specId As Guid = New Guid("5d779661-6c56-49fd-80c7-3aca41c15280")

        ''' <summary>
        ''' Has the shape the row factory delegate needs: one string per output column, in the
        ''' server's column order, turned into one typed row.
        ''' </summary>
        Private Shared Function CreateListRow(ByVal rowValues As String()) As SimpleDataListParametersListRow
            Return New SimpleDataListParametersListRow(rowValues)
        End Function

        ''' <summary>
        ''' Constructs a <see cref="DataListLoadRequest" /> object that may be used to retrieve rows from the data list with specification ID of
        ''' <c>5d779661-6c56-49fd-80c7-3aca41c15280</c>.
        ''' </summary>
        ''' <param name="provider">An initialized <see cref="DorveTecWebServiceProvider" /> instance.</param>
        ''' <returns>An initialized <see cref="DataListLoadRequest" /> instance that may be used to retrieve data list rows.</returns>
        ''' <seealso cref="SimpleDataListParametersList.GetRows(DorveTecWebServiceProvider,ServiceProxy.DataListLoadRequest)">GetRows(DorveTecWebServiceProvider,DataListLoadRequest) method</seealso>
        Public Shared Function CreateRequest(ByVal provider As DorveTecWebServiceProvider) As DataListLoadRequest

            ' Every request from this class targets this data list; callers may set context or
            ' parameters on it before passing it to GetRows.
            Return DataListServices.CreateDataListLoadRequest(provider, SpecId)

        End Function

        ''' <summary>
        ''' Retrieves data rows from the data list with specification ID of <c>5d779661-6c56-49fd-80c7-3aca41c15280</c>
        ''' and returns the rows retrieved.
        ''' </summary>
        ''' <param name="provider">An initialized <see cref="DorveTecWebServiceProvider" /> object.</param>
        ''' <param name="recordID">The value that identifies the current record of the parent form. When a form is used to load the
        ''' data list and the data list definition specifies dependence on a parent record, <paramref name="recordID" /> is used as the
        ''' value of the context record ID property of the request. Context record IDs are used when a data list is dependent on a parent
        ''' form.</param>
        ''' <returns>Zero or more <see cref="SimpleDataListParametersListRow" /> objects.</returns>
        ''' <seealso cref="SimpleDataListParametersList.GetRows(DorveTecWebServiceProvider,ServiceProxy.DataListLoadRequest)">GetRows(DorveTecWebServiceProvider,DataListLoadRequest) method</seealso>
        Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As SimpleDataListParametersListRow()
            ' Nothing and the empty string are both refused before any service call, because this
            ' list is loaded against a parent record.
            If recordID Is Nothing OrElse recordID.Length = 0 Then
                Throw New ArgumentException("recordID is required for this datalist.", "recordID")
            End If
            Dim request As DataListLoadRequest = CreateRequest(provider)
            ' The record ID is sent as given; no format check is made here.
            request.ContextRecordID = recordID
            Return GetRows(provider, request)
        End Function

        ''' <summary>
        ''' Retrieves data rows from the data list with specification ID of <c>5d779661-6c56-49fd-80c7-3aca41c15280</c>
        ''' and returns the rows retrieved. This method allows you more control over the parameters that are passed to the data list's
        ''' load extension. To ensure you have the correct parameters, use the
        ''' <see cref="SimpleDataListParametersList.CreateRequest(DorveTecWebServiceProvider)">CreateRequest</see> method to
        ''' create the <see cref="DataListLoadRequest" /> object used when calling this method.
        ''' </summary>
        ''' <param name="provider">An initialized <see cref="DorveTecWebServiceProvider" /> object.</param>
        ''' <param name="request">An initialized <see cref="DataListLoadRequest" /> object.</param>
        ''' <returns>Zero or more <see cref="SimpleDataListParametersListRow" /> objects.</returns>
        ''' <seealso cref="SimpleDataListParametersList.CreateRequest(DorveTecWebServiceProvider)">CreateRequest method</seealso>
        Public Shared Function GetRows(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataListLoadRequest) As SimpleDataListParametersListRow()
            ' Each raw row returned for the request goes through _rowFactoryDelegate, so a row
            ' with the wrong column count throws while the array is built.
            Return DataListServices.GetListRows( _
                Of SimpleDataListParametersListRow)( _
                provider, _rowFactoryDelegate, request)
        End Function

        ''' <summary>
        ''' Built once from CreateListRow and shared by every GetRows call.
        ''' </summary>
        Private Shared ReadOnly _rowFactoryDelegate As DataListRowFactoryDelegate(Of SimpleDataListParametersListRow) = _
        AddressOf SimpleDataListParametersList.CreateListRow

    End Class

    ''' <summary>
    ''' <p>
    ''' Represents the return type for the datalist <c>Simple Data List Parameters</c>,
    ''' which has the specification ID of <c>5d779661-6c56-49fd-80c7-3aca41c15280</c>.
    ''' </p>
    ''' </summary>
    <System.Serializable()> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class SimpleDataListParametersListRow

        Public Property FIELDID() As String
            Get
                Return _FIELDID

            End Get
            Set(ByVal Value As String)

                _FIELDID = Value

            End Set
        End Property
        Private _FIELDID As String

        Public Property CAPTION() As String
            Get
                Return _CAPTION

            End Get
            Set(ByVal Value As String)

                _CAPTION = Value

            End Set
        End Property
        Private _CAPTION As String

        Public Property DATATYPE() As String
            Get
                Return _DATATYPE

            End Get
            Set(ByVal Value As String)

                _DATATYPE = Value

            End Set
        End Property
        Private _DATATYPE As String

        Public Property DESCRIPTOR() As String
            Get
                Return _DESCRIPTOR

            End Get
            Set(ByVal Value As String)

                _DESCRIPTOR = Value

            End Set
        End Property
        Private _DESCRIPTOR As String

        Public Property DESCRIPTORTYPE() As Byte
            Get
                Return _DESCRIPTORTYPE
            End Get
            Set(ByVal value As Byte)
                _DESCRIPTORTYPE = value
            End Set
        End Property
        Private _DESCRIPTORTYPE As Byte

        Public Property DESCRIPTORID() As Guid
            Get
                Return _DESCRIPTORID
            End Get
            Set(ByVal value As Guid)
                _DESCRIPTORID = value
            End Set
        End Property
        Private _DESCRIPTORID As Guid

        Public Property INSTALLEDPRODUCTSLIST() As String
            Get
                Return _INSTALLEDPRODUCTSLIST
            End Get
            Set(ByVal value As String)
                _INSTALLEDPRODUCTSLIST = value
            End Set
        End Property
        Private _INSTALLEDPRODUCTSLIST As String

        Public Property INSTALLED() As Boolean
            Get
                Return _INSTALLED
            End Get
            Set(ByVal value As Boolean)
                _INSTALLED = value
            End Set
        End Property
        Private _INSTALLED As Boolean

        ''' <summary>
        ''' Leaves every field at its default (Nothing, 0, Guid.Empty, False), so a row can be built
        ''' and filled in by hand.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Friend, so only this assembly builds rows from raw values; the positions below must
        ''' follow the server's column order.
        ''' </summary>
        Friend Sub New(ByVal dataListRowValues As String())

            MyBase.New()

            ' The number passed equals the highest index read below, 7 for eight values (0 to 7).
            ' Keep the two in step if a column is added or removed. The check runs before any
            ' index is read.
            DataListServices.ValidateDataListOutputColumnCount(7, dataListRowValues, SimpleDataListParametersList.SpecId)

            ' String columns are assigned without conversion; typed columns go through
            ' DataListUtility.
            _FIELDID = dataListRowValues(0) ' FIELDID

            _CAPTION = dataListRowValues(1) ' CAPTION

            _DATATYPE = dataListRowValues(2) ' DATATYPE

            _DESCRIPTOR = dataListRowValues(3) ' DESCRIPTOR

            ' Byte column: the text value is converted by DataListUtility before it is stored.
            _DESCRIPTORTYPE = DataListUtility.DataListStringValueToByte(dataListRowValues(4)) ' DESCRIPTORTYPE

            _DESCRIPTORID = DataListUtility.DataListStringValueToGuid(dataListRowValues(5)) ' DESCRIPTORID

            _INSTALLEDPRODUCTSLIST = dataListRowValues(6) ' INSTALLEDPRODUCTSLIST

            ' Last position. It is the eighth value, one past the count passed to the check above.
            _INSTALLED = DataListUtility.DataListStringValueToBool(dataListRowValues(7)) ' INSTALLED

        End Sub

    End Class

End Namespace
