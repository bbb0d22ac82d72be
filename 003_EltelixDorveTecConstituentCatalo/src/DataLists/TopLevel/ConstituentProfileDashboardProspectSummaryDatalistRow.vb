' Holds two transfer types for a prospect-summary data list: a row class whose Friend constructor
' turns one record's string column values into typed properties, and a filter class that packs its
' three optional criteria into a DataFormItem. Row values arrive as a String array in a fixed
' column order. The constructor checks the column count against the list's SpecId, then reads
' positions 0 through 15. It converts amounts, dates and likelihood scores with DataListUtility
' and copies the text columns unchanged. The filter's BuildDataFormItemForFilter returns Nothing
' instead of an empty item, so a filter with nothing set yields no parameter item at all.
Option Strict On
Option Explicit On

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace DataLists.TopLevel
    '''<summary>Row for the DataList.</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <Global.System.SerializableAttribute()> _
    Public NotInheritable Class ConstituentProfileDashboardProspectSummaryDatalistRow
        
        ''' <summary>
        ''' Filled from column 0 as the raw string, with no conversion; text columns 12 to 15 are
        ''' handled the same way.
        ''' </summary>
        Private _LATESTOPPORTUNITY As String
        
        ''' <summary>
        ''' ASKAMOUNT and AMOUNT (columns 1 and 3) are plain Decimal, so unlike the date fields they
        ''' cannot hold a missing value; the converted number is stored directly.
        ''' </summary>
        Private _ASKAMOUNT As Decimal
        
        ''' <summary>
        ''' ASKDATE, LASTINTERACTION and LASTGAVE use Nullable(Of Date), so a row can carry no date
        ''' for columns 2, 4 and 5 instead of a default Date.
        ''' </summary>
        Private _ASKDATE As Global.System.Nullable(Of Date)
        
        Private _AMOUNT As Decimal
        
        Private _LASTINTERACTION As Global.System.Nullable(Of Date)
        
        Private _LASTGAVE As Global.System.Nullable(Of Date)
        
        ''' <summary>
        ''' The six likelihood fields take columns 6 through 11 in the order declared here, each a
        ''' plain Integer converted with DataListStringValueToInt.
        ''' </summary>
        Private _ANNUALGIFTLIKELIHOOD As Integer
        
        Private _ANNUITYLIKELIHOOD As Integer
        
        Private _BEQUESTLIKELIHOOD As Integer
        
        Private _CRTLIKELIHOOD As Integer
        
        Private _MAJORGIFTLIKELIHOOD As Integer
        
        Private _PLANNEDGIFTLIKELIHOOD As Integer
        
        ''' <summary>
        ''' Columns 12 to 15, from this field through _PROSPECTMANAGER, are kept as strings exactly
        ''' as received; _ISACTIVE is therefore text here, not a Boolean.
        ''' </summary>
        Private _TARGETASKMONTH As String
        
        Private _PASTGIVERTYPE As String
        
        Private _ISACTIVE As String
        
        Private _PROSPECTMANAGER As String
        
        Public Property LATESTOPPORTUNITY() As String
            Get
                Return Me._LATESTOPPORTUNITY
            End Get
            Set
                Me._LATESTOPPORTUNITY = Value
            End Set
        End Property
        
        Public Property ASKAMOUNT() As Decimal
            Get
                Return Me._ASKAMOUNT
            End Get
            Set
                Me._ASKAMOUNT = Value
            End Set
        End Property
        
        Public Property ASKDATE() As Global.System.Nullable(Of Date)
            Get
                Return Me._ASKDATE
            End Get
            Set
                Me._ASKDATE = Value
            End Set
        End Property
        
        Public Property AMOUNT() As Decimal
            Get
                Return Me._AMOUNT
            End Get
            Set
                Me._AMOUNT = Value
            End Set
        End Property
        
        Public Property LASTINTERACTION() As Global.System.Nullable(Of Date)
            Get
                Return Me._LASTINTERACTION
            End Get
            Set
                Me._LASTINTERACTION = Value
            End Set
        End Property
        
        Public Property LASTGAVE() As Global.System.Nullable(Of Date)
            Get
                Return Me._LASTGAVE
            End Get
            Set
                Me._LASTGAVE = Value
            End Set
        End Property
        
        Public Property ANNUALGIFTLIKELIHOOD() As Integer
            Get
                Return Me._ANNUALGIFTLIKELIHOOD
            End Get
            Set
                Me._ANNUALGIFTLIKELIHOOD = Value
            End Set
        End Property
        
        Public Property ANNUITYLIKELIHOOD() As Integer
            Get
                Return Me._ANNUITYLIKELIHOOD
            End Get
            Set
                Me._ANNUITYLIKELIHOOD = Value
            End Set
        End Property
        
        Public Property BEQUESTLIKELIHOOD() As Integer
            Get
                Return Me._BEQUESTLIKELIHOOD
            End Get
            Set
                Me._BEQUESTLIKELIHOOD = Value
            End Set
        End Property
        
        Public Property CRTLIKELIHOOD() As Integer
            Get
                Return Me._CRTLIKELIHOOD
            End Get
            Set
                Me._CRTLIKELIHOOD = Value
            End Set
        End Property
        
        Public Property MAJORGIFTLIKELIHOOD() As Integer
            Get
                Return Me._MAJORGIFTLIKELIHOOD
            End Get
            Set
                Me._MAJORGIFTLIKELIHOOD = Value
            End Set
        End Property
        
        Public Property PLANNEDGIFTLIKELIHOOD() As Integer
            Get
                Return Me._PLANNEDGIFTLIKELIHOOD
            End Get
            Set
                Me._PLANNEDGIFTLIKELIHOOD = Value
            End Set
        End Property
        
        Public Property TARGETASKMONTH() As String
            Get
                Return Me._TARGETASKMONTH
            End Get
            Set
                Me._TARGETASKMONTH = Value
            End Set
        End Property
        
        Public Property PASTGIVERTYPE() As String
            Get
                Return Me._PASTGIVERTYPE
            End Get
            Set
                Me._PASTGIVERTYPE = Value
            End Set
        End Property
        
        Public Property ISACTIVE() As String
            Get
                Return Me._ISACTIVE
            End Get
            Set
                Me._ISACTIVE = Value
            End Set
        End Property
        
        Public Property PROSPECTMANAGER() As String
            Get
                Return Me._PROSPECTMANAGER
            End Get
            Set
                Me._PROSPECTMANAGER = Value
            End Set
        End Property
        
        ''' <summary>
        ''' The public parameterless constructor creates an empty row: strings and nullable dates
        ''' stay Nothing, and the Decimal and Integer fields stay 0 until their properties are set.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        '''<summary>Creates a list row from an array of list record values.</summary>
        Friend Sub New(ByVal dataListRowValues() As String)
            MyBase.New
            ' The count passed, 15, equals the highest index read below, so a well-formed array
            ' holds sixteen values at positions 0 to 15. The check runs before any field is
            ' assigned, and the list's SpecId is passed with it.
            Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(15, dataListRowValues, ConstituentProfileDashboardProspectSummaryDatalist.SpecId)
            ' Column order is fixed: each array position maps to the field assigned on its line,
            ' for example dataListRowValues(3) becomes AMOUNT and dataListRowValues(10) becomes
            ' MAJORGIFTLIKELIHOOD. Reordering these lines without matching the list's output order
            ' would put values under the wrong properties.
            Me._LATESTOPPORTUNITY = dataListRowValues(0)
            Me._ASKAMOUNT = DataListUtility.DataListStringValueToDec(dataListRowValues(1))
            Me._ASKDATE = DataListUtility.DataListStringValueToDate(dataListRowValues(2))
            Me._AMOUNT = DataListUtility.DataListStringValueToDec(dataListRowValues(3))
            Me._LASTINTERACTION = DataListUtility.DataListStringValueToDate(dataListRowValues(4))
            Me._LASTGAVE = DataListUtility.DataListStringValueToDate(dataListRowValues(5))
            Me._ANNUALGIFTLIKELIHOOD = DataListUtility.DataListStringValueToInt(dataListRowValues(6))
            Me._ANNUITYLIKELIHOOD = DataListUtility.DataListStringValueToInt(dataListRowValues(7))
            Me._BEQUESTLIKELIHOOD = DataListUtility.DataListStringValueToInt(dataListRowValues(8))
            Me._CRTLIKELIHOOD = DataListUtility.DataListStringValueToInt(dataListRowValues(9))
            Me._MAJORGIFTLIKELIHOOD = DataListUtility.DataListStringValueToInt(dataListRowValues(10))
            Me._PLANNEDGIFTLIKELIHOOD = DataListUtility.DataListStringValueToInt(dataListRowValues(11))
            Me._TARGETASKMONTH = dataListRowValues(12)
            Me._PASTGIVERTYPE = dataListRowValues(13)
            Me._ISACTIVE = dataListRowValues(14)
            Me._PROSPECTMANAGER = dataListRowValues(15)
        End Sub
    End Class
    
    '''<summary>Values for filtering the DataList.</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    <Global.System.SerializableAttribute()> _
    Public NotInheritable Class ConstituentProfileDashboardProspectSummaryDatalistFilterData
        
        ''' <summary>
        ''' All three criteria are nullable, so each can be left unset; an unset one boxes to
        ''' Nothing in BuildDataFormItemForFilter.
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
            ' A new item is built on each call, so changing a property afterwards does not alter
            ' an item already returned.
            Dim newDataFormItem As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim valueAsObject As Object
            ' Assigning a Nullable to Object boxes it. With no value the result is Nothing, and
            ' with a value it is the boxed Guid or Boolean itself rather than a Nullable wrapper.
            ' SetValueIfNotNull receives that object under the matching parameter name.
            valueAsObject = Me.CONSTITUENTID
            newDataFormItem.SetValueIfNotNull("CONSTITUENTID", valueAsObject)
            valueAsObject = Me.ISVISIBLE
            newDataFormItem.SetValueIfNotNull("ISVISIBLE", valueAsObject)
            valueAsObject = Me.SELECTEDCURRENCYID
            newDataFormItem.SetValueIfNotNull("SELECTEDCURRENCYID", valueAsObject)
            ' If the three calls leave no entry, as with a filter created by New and never set,
            ' Nothing is returned instead of an empty DataFormItem. Values is tested for Nothing
            ' first, so Count is never read on a missing collection.
            If ((newDataFormItem.Values Is Nothing)  _
                        OrElse (newDataFormItem.Values.Count = 0)) Then
                Return Nothing
            End If
            Return newDataFormItem
        End Function
    End Class
End Namespace
