' Supplies the row type, the filter type and the static loader for a data list of recognitions.
' GetRows with a filter creates a request for SpecId, sets its Parameters from the filter and
' calls the request overload. That overload gives the provider, the AddressOf CreateListRow
' delegate and the request to DataListServices.GetListRows. CreateListRow forwards a String array
' to the row's Friend constructor, which checks the column count and reads positions 0 to 10 into
' typed fields. The filter returns Nothing rather than an empty item when it carries no values.
Option Strict On
Option Explicit On

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace DataLists.TopLevel
    '''<summary>Row for the DataList.</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <Global.System.SerializableAttribute()> _
    Public NotInheritable Class ConstituentProfileDashboardRecognitionsDataListRow
        
        ''' <summary>
        ''' The name in column 0 and the status in column 7 are stored as raw strings.
        ''' </summary>
        Private _RECOGNITIONNAME As String
        
        ''' <summary>
        ''' The three dates in columns 1, 2 and 8 are Nullable(Of Date), so a row can hold no join,
        ''' expiration or achieved date instead of a default Date.
        ''' </summary>
        Private _JOINDATE As Global.System.Nullable(Of Date)
        
        Private _EXPIRATIONDATE As Global.System.Nullable(Of Date)
        
        ''' <summary>
        ''' CONSECUTIVEYEARS, CONSECUTIVESINCE and TYPECODE are plain Integer values from
        ''' DataListStringValueToInt; TYPECODE is an Integer here, unlike the Byte type codes in the
        ''' recognition-summary row.
        ''' </summary>
        Private _CONSECUTIVEYEARS As Integer
        
        ''' <summary>
        ''' The three amounts in columns 4 to 6 are Decimal, converted with
        ''' DataListStringValueToDec. AMOUNTTONEXTLEVEL is read from its own column, not derived
        ''' from TOTALAMOUNT here.
        ''' </summary>
        Private _TOTALAMOUNT As Decimal
        
        Private _TOTALPLANNEDGIFTAMOUNT As Decimal
        
        Private _AMOUNTTONEXTLEVEL As Decimal
        
        Private _STATUS As String
        
        Private _DATEACHIEVED As Global.System.Nullable(Of Date)
        
        Private _CONSECUTIVESINCE As Integer
        
        Private _TYPECODE As Integer
        
        Public Property RECOGNITIONNAME() As String
            Get
                Return Me._RECOGNITIONNAME
            End Get
            Set
                Me._RECOGNITIONNAME = Value
            End Set
        End Property
        
        Public Property JOINDATE() As Global.System.Nullable(Of Date)
            Get
                Return Me._JOINDATE
            End Get
            Set
                Me._JOINDATE = Value
            End Set
        End Property
        
        Public Property EXPIRATIONDATE() As Global.System.Nullable(Of Date)
            Get
                Return Me._EXPIRATIONDATE
            End Get
            Set
                Me._EXPIRATIONDATE = Value
            End Set
        End Property
        
        Public Property CONSECUTIVEYEARS() As Integer
            Get
                Return Me._CONSECUTIVEYEARS
            End Get
            Set
                Me._CONSECUTIVEYEARS = Value
            End Set
        End Property
        
        Public Property TOTALAMOUNT() As Decimal
            Get
                Return Me._TOTALAMOUNT
            End Get
            Set
                Me._TOTALAMOUNT = Value
            End Set
        End Property
        
        Public Property TOTALPLANNEDGIFTAMOUNT() As Decimal
            Get
                Return Me._TOTALPLANNEDGIFTAMOUNT
            End Get
            Set
                Me._TOTALPLANNEDGIFTAMOUNT = Value
            End Set
        End Property
        
        Public Property AMOUNTTONEXTLEVEL() As Decimal
            Get
                Return Me._AMOUNTTONEXTLEVEL
            End Get
            Set
                Me._AMOUNTTONEXTLEVEL = Value
            End Set
        End Property
        
        Public Property STATUS() As String
            Get
                Return Me._STATUS
            End Get
            Set
                Me._STATUS = Value
            End Set
        End Property
        
        Public Property DATEACHIEVED() As Global.System.Nullable(Of Date)
            Get
                Return Me._DATEACHIEVED
            End Get
            Set
                Me._DATEACHIEVED = Value
            End Set
        End Property
        
        Public Property CONSECUTIVESINCE() As Integer
            Get
                Return Me._CONSECUTIVESINCE
            End Get
            Set
                Me._CONSECUTIVESINCE = Value
            End Set
        End Property
        
        Public Property TYPECODE() As Integer
            Get
                Return Me._TYPECODE
            End Get
            Set
                Me._TYPECODE = Value
            End Set
        End Property
        
        ''' <summary>
        ''' The public parameterless constructor leaves every field at its default: Nothing for
        ''' strings and nullable dates, and 0 for the Integer and Decimal fields.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        '''<summary>Creates a list row from an array of list record values.</summary>
        Friend Sub New(ByVal dataListRowValues() As String)
            MyBase.New
            ' The count 10 is the highest index read below, so a well-formed row array has eleven
            ' values at positions 0 to 10. The check runs against this list's SpecId before any
            ' field is set.
            Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(10, dataListRowValues, ConstituentProfileDashboardRecognitionsDataList.SpecId)
            ' Position mapping is fixed: for example, dataListRowValues(5) becomes
            ' TOTALPLANNEDGIFTAMOUNT and dataListRowValues(9) becomes CONSECUTIVESINCE. Reordering
            ' lines or output columns on one side only would shift values into the wrong
            ' properties.
            Me._RECOGNITIONNAME = dataListRowValues(0)
            Me._JOINDATE = DataListUtility.DataListStringValueToDate(dataListRowValues(1))
            Me._EXPIRATIONDATE = DataListUtility.DataListStringValueToDate(dataListRowValues(2))
            Me._CONSECUTIVEYEARS = DataListUtility.DataListStringValueToInt(dataListRowValues(3))
            Me._TOTALAMOUNT = DataListUtility.DataListStringValueToDec(dataListRowValues(4))
            Me._TOTALPLANNEDGIFTAMOUNT = DataListUtility.DataListStringValueToDec(dataListRowValues(5))
            Me._AMOUNTTONEXTLEVEL = DataListUtility.DataListStringValueToDec(dataListRowValues(6))
            Me._STATUS = dataListRowValues(7)
            Me._DATEACHIEVED = DataListUtility.DataListStringValueToDate(dataListRowValues(8))
            Me._CONSECUTIVESINCE = DataListUtility.DataListStringValueToInt(dataListRowValues(9))
            Me._TYPECODE = DataListUtility.DataListStringValueToInt(dataListRowValues(10))
        End Sub
    End Class
    
    '''<summary>Values for filtering the DataList.</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <Global.System.SerializableAttribute()> _
    Public NotInheritable Class ConstituentProfileDashboardRecognitionsDataListFilterData
        
        ''' <summary>
        ''' The criteria are nullable, so a filter created with New has all three unset until
        ''' properties are assigned.
        ''' </summary>
        Private _CONSTITUENTID As Global.System.Nullable(Of Global.System.Guid)
        
        Private _ISVISIBLE As Global.System.Nullable(Of Boolean)
        
        Private _SELECTEDCURRENCYID As Global.System.Nullable(Of Global.System.Guid)
        
        '''<summary>Creates a new DataList filter.</summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Property CONSTITUENTID() As Global.System.Nullable(Of Global.System.Guid)
            Get
                Return Me._CONSTITUENTID
            End Get
            Set
                Me._CONSTITUENTID = Value
            End Set
        End Property
        
        Public Property ISVISIBLE() As Global.System.Nullable(Of Boolean)
            Get
                Return Me._ISVISIBLE
            End Get
            Set
                Me._ISVISIBLE = Value
            End Set
        End Property
        
        Public Property SELECTEDCURRENCYID() As Global.System.Nullable(Of Global.System.Guid)
            Get
                Return Me._SELECTEDCURRENCYID
            End Get
            Set
                Me._SELECTEDCURRENCYID = Value
            End Set
        End Property
        
        '''<summary>Build the data form for filtering the DataList.</summary>
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Design", "CA1024:UsePropertiesWhereAppropriate")> _
        Friend Function BuildDataFormItemForFilter() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            ' A new item is built per call, so an item already returned is unaffected by later
            ' property changes.
            Dim newDataFormItem As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim valueAsObject As Object
            ' A Nullable boxed to Object becomes Nothing when empty or the bare Guid or Boolean
            ' when set; that object is what SetValueIfNotNull receives under each name.
            valueAsObject = Me.CONSTITUENTID
            newDataFormItem.SetValueIfNotNull("CONSTITUENTID", valueAsObject)
            valueAsObject = Me.ISVISIBLE
            newDataFormItem.SetValueIfNotNull("ISVISIBLE", valueAsObject)
            valueAsObject = Me.SELECTEDCURRENCYID
            newDataFormItem.SetValueIfNotNull("SELECTEDCURRENCYID", valueAsObject)
            ' An item with a missing or empty Values collection is replaced by Nothing. Testing
            ' Values for Nothing first keeps Count from being read on a missing collection.
            If ((newDataFormItem.Values Is Nothing)  _
                        OrElse (newDataFormItem.Values.Count = 0)) Then
                Return Nothing
            End If
            Return newDataFormItem
        End Function
    End Class
    
    '''<summary>Represents the DataList.</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentProfileDashboardRecognitionsDataList
        
        '''<summary>The List Spec metadata ID.</summary>
        Private Shared ReadOnly _specId As Global.System.Guid
        
        '''<summary>List row factory delegate.</summary>
        Private Shared ReadOnly _rowFactoryDelegate As Eltelix.DorveTec.WebAPI.DataListRowFactoryDelegate(Of ConstituentProfileDashboardRecognitionsDataListRow) = AddressOf CreateListRow
        
        '''<summary>This class contains only static members and does not need to be instantiated.</summary>
        Private Sub New()
            ' The private constructor prevents creating instances from outside the class; callers
            ' use the Shared members only.
            MyBase.New
        End Sub
        
        '''<summary>The List Spec metadata ID.</summary>
        Public Shared ReadOnly Property SpecId() As Global.System.Guid
            Get
                Return _specId
            End Get
        End Property
        
        '''<summary>Creates a list row.</summary>
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Design", "CA1002:DoNotExposeGenericLists")> _
        Private Shared Function CreateListRow(ByVal rowValues() As String) As ConstituentProfileDashboardRecognitionsDataListRow
            ' Reached through _rowFactoryDelegate; the String array goes unchanged to the Friend
            ' row constructor, which does the column check and the conversions.
            Return New ConstituentProfileDashboardRecognitionsDataListRow(rowValues)
        End Function
        
        '''<summary>Create a request which can later be filtered, and then load the rows.</summary>
        Public Shared Function CreateRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest
            ' Builds the request for SpecId without loading anything, so a caller can adjust
            ' Parameters before passing it to GetRows.
            Return Eltelix.DorveTec.WebAPI.DataListServices.CreateDataListLoadRequest(provider, SpecId)
        End Function
        
        '''<summary>Loads the rows.</summary>
        Public Overloads Shared Function GetRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal filter As ConstituentProfileDashboardRecognitionsDataListFilterData) As ConstituentProfileDashboardRecognitionsDataListRow()
            ' Each call starts from a new request. With a filter, Parameters takes
            ' BuildDataFormItemForFilter's result, which is Nothing when no criterion is set.
            Dim request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest = CreateRequest(provider)
            ' A Nothing filter leaves Parameters as CreateRequest produced it.
            If (Not (filter) Is Nothing) Then
                request.Parameters = filter.BuildDataFormItemForFilter
            End If
            ' The argument is a DataListLoadRequest, so this resolves to the request overload
            ' below rather than calling itself.
            Return GetRows(provider, request)
        End Function
        
        '''<summary>Loads the rows.</summary>
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Design", "CA1002:DoNotExposeGenericLists")> _
        Public Overloads Shared Function GetRows(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataListLoadRequest) As ConstituentProfileDashboardRecognitionsDataListRow()
            ' Hands the AddressOf CreateListRow delegate to GetListRows as the way to turn a
            ' String array into a row, and returns its array unchanged.
            Return Eltelix.DorveTec.WebAPI.DataListServices.GetListRows(Of ConstituentProfileDashboardRecognitionsDataListRow)(provider, _rowFactoryDelegate, request)
        End Function
    End Class
End Namespace
