' Declares the typed row and the filter for a name-format list whose rows have six columns: type,
' name, sequence, two primary flags and a site name. The row's Friend constructor converts one
' array of strings from the service into typed fields, checked against
' ConstituentNameFormatsList.SpecId. The filter produces the SITEFILTERMODE parameter item for a
' load request.
Imports System
Imports System.Runtime.CompilerServices

Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace DataLists.Constituent
    ''' <summary>
    ''' Serializable holder for one list row. The Friend constructor fills it from the service's
    ''' strings, and the public one leaves it empty.
    ''' </summary>
    <SerializableAttribute()> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentNameFormatsListRow
    
        Private _Type As String
        Private _Name As String
        Private _Sequence As Integer
        Private _Primary_addressee As Boolean
        Private _Primary_salutation As Boolean
        Private _SITENAME As String
        
        Public Property Type() As String
            Get
                Return _Type
            End Get
            Set
                _Type = value
            End Set
        End Property
        
        Public Property Name() As String
            Get
                Return _Name
            End Get
            Set
                _Name = value
            End Set
        End Property
        
        Public Property Sequence() As Integer
            Get
                Return _Sequence
            End Get
            Set
                _Sequence = value
            End Set
        End Property
        
        Public Property Primary_addressee() As Boolean
            Get
                Return _Primary_addressee
            End Get
            Set
                _Primary_addressee = value
            End Set
        End Property
        
        Public Property Primary_salutation() As Boolean
            Get
                Return _Primary_salutation
            End Get
            Set
                _Primary_salutation = value
            End Set
        End Property
        
        Public Property SITENAME() As String
            Get
                Return _SITENAME
            End Get
            Set
                _SITENAME = value
            End Set
        End Property
        
        ''' <summary>
        ''' Leaves all six fields at their type defaults, so Sequence is 0 and both flags are False
        ''' until set.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Passes 5 and ConstituentNameFormatsList.SpecId to the column-count check, then reads
        ''' positions 0 to 5 by index. Column 0 is Type and column 1 is Name, which is the reverse
        ''' of ConstituentNameFormatsList2Row. Each class must therefore keep its own order when
        ''' either one is edited. Column 2 goes through the integer converter, and columns 3 and 4
        ''' go through the boolean converter.
        ''' </summary>
        Friend Sub New(ByVal dataListRowValues() As String)
            MyBase.New
            DataListServices.ValidateDataListOutputColumnCount(5, dataListRowValues, ConstituentNameFormatsList.SpecId)
            Me._Type = dataListRowValues(0)
            Me._Name = dataListRowValues(1)
            Me._Sequence = DataListUtility.DataListStringValueToInt(dataListRowValues(2))
            Me._Primary_addressee = DataListUtility.DataListStringValueToBool(dataListRowValues(3))
            Me._Primary_salutation = DataListUtility.DataListStringValueToBool(dataListRowValues(4))
            Me._SITENAME = dataListRowValues(5)
        End Sub
    End Class
    
    ''' <summary>
    ''' Has the same shape as ConstituentNameFormatsList2FilterData but is a separate type with its
    ''' own nested enum. Values from one enum need a conversion before they can be assigned to the
    ''' other.
    ''' </summary>
    <SerializableAttribute()> _
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentNameFormatsListFilterData
    
        Private _SITEFILTERMODE As SITEFILTERMODEVALUES
        
        Public Enum SITEFILTERMODEVALUES
            
            All_Sites
            
            My_Site
            
            My_SiteS_Branch
            
            Selected_Sites
        End Enum
        
        Public Sub New()
            MyBase.New
            ' The constructor sets All_Sites explicitly, so a filter passed without changes still
            ' sends a site mode.
            Me._SITEFILTERMODE = SITEFILTERMODEVALUES.All_Sites
        End Sub
        
        Public Property SITEFILTERMODE() As SITEFILTERMODEVALUES
            Get
                Return _SITEFILTERMODE
            End Get
            Set
                _SITEFILTERMODE = value
            End Set
        End Property
        
        ''' <summary>
        ''' Stores the boxed mode under the key SITEFILTERMODE. It returns Nothing when the item's
        ''' value collection is Nothing or empty, so a caller gets either a populated item or no
        ''' item.
        ''' </summary>
        Friend Function BuildDataFormItemForFilter() As DataFormItem
            Dim retVal As DataFormItem = New DataFormItem
            Dim value As Object = Nothing
            value = _SITEFILTERMODE
            retVal.SetValueIfNotNull("SITEFILTERMODE", value)
            If ((retVal.Values Is Nothing)  _
                        OrElse (retVal.Values.Count = 0)) Then
                Return Nothing
            Else
                Return retVal
            End If
        End Function
    End Class
End Namespace
