' Holds one row of ConstituentProfileDashboardGivingHistoryDatalist. The list's CreateListRow
' delegate hands the row's string values to the Friend constructor, which parses the two date
' columns and the two amount columns through DataListUtility and copies the two text columns. The
' public constructor gives an empty row.
Namespace DataLists.TopLevel

<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
<System.SerializableAttribute()> _
Public NotInheritable Class ConstituentProfileDashboardGivingHistoryDatalistRow
   '''<summary> The Date type constant.</summary>
   Private _DATE As Global.System.Nullable(Of Global.System.DateTime)
   ''' <summary>
   ''' Brackets escape the reserved word Date; being Nullable, it can hold no value.
   ''' </summary>
   Public Property [DATE]() As Global.System.Nullable(Of Global.System.DateTime)
      Get
         Return _DATE
      End Get
      Set(ByVal value As Global.System.Nullable(Of Global.System.DateTime))
         _DATE = value
      End Set
   End Property
   '''<summary> The DateAdded type constant.</summary>
   Private _DATEADDED As Global.System.Nullable(Of Global.System.DateTime)
   ''' <summary>
   ''' Also Nullable, so DATE and DATEADDED can each be absent independently.
   ''' </summary>
   Public Property DATEADDED() As Global.System.Nullable(Of Global.System.DateTime)
      Get
         Return _DATEADDED
      End Get
      Set(ByVal value As Global.System.Nullable(Of Global.System.DateTime))
         _DATEADDED = value
      End Set
   End Property
   '''<summary> The Amount type constant.</summary>
   Private _AMOUNT As Global.System.Decimal
   ''' <summary>
   ''' AMOUNT and BALANCE are plain Decimal, so neither can be Nothing; an empty row holds 0 for
   ''' both.
   ''' </summary>
   Public Property AMOUNT() As Global.System.Decimal
      Get
         Return _AMOUNT
      End Get
      Set(ByVal value As Global.System.Decimal)
         _AMOUNT = value
      End Set
   End Property
   '''<summary> The Balance type constant.</summary>
   Private _BALANCE As Global.System.Decimal
   Public Property BALANCE() As Global.System.Decimal
      Get
         Return _BALANCE
      End Get
      Set(ByVal value As Global.System.Decimal)
         _BALANCE = value
      End Set
   End Property
   '''<summary> The Type type constant.</summary>
   Private _TYPE As Global.System.String
   Public Property [TYPE]() As Global.System.String
      Get
         Return _TYPE
      End Get
      Set(ByVal value As Global.System.String)
         _TYPE = value
      End Set
   End Property
   '''<summary> The Designation type constant.</summary>
   Private _DESIGNATION As Global.System.String
   Public Property DESIGNATION() As Global.System.String
      Get
         Return _DESIGNATION
      End Get
      Set(ByVal value As Global.System.String)
         _DESIGNATION = value
      End Set
   End Property


   Public Sub New()
      MyBase.New()
   End Sub

   ''' <summary>
   ''' Positional mapping: indices 0 and 1 go through the date converter into DATE and DATEADDED,
   ''' indices 2 and 3 through the decimal converter into AMOUNT and BALANCE, and indices 4 and 5
   ''' stay text as TYPE and DESIGNATION. Swapping the two dates or the two amounts in the list
   ''' output would silently swap these properties.
   ''' </summary>
   Friend Sub New(ByVal dataListRowValues As String())
      MyBase.New()

      ' Verify that the correct number of columns was returned
      Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(5, dataListRowValues, ConstituentProfileDashboardGivingHistoryDatalist.SpecId)

      ' Column 0: DATE
      Me._DATE = DataListUtility.DataListStringValueToDate(dataListRowValues(0))
      ' Column 1: DATEADDED
      Me._DATEADDED = DataListUtility.DataListStringValueToDate(dataListRowValues(1))
      ' Column 2: AMOUNT
      Me._AMOUNT = DataListUtility.DataListStringValueToDec(dataListRowValues(2))
      ' Column 3: BALANCE
      Me._BALANCE = DataListUtility.DataListStringValueToDec(dataListRowValues(3))
      ' Column 4: TYPE
      Me._TYPE = dataListRowValues(4)

      ' Column 5: DESIGNATION
      Me._DESIGNATION = dataListRowValues(5)

   End Sub

End Class
End Namespace
