' Holds one row of ConstituentProfileDashboardFirstGiftDatalist as typed properties. The list's
' CreateListRow factory passes each row's string values to the Friend constructor. That
' constructor copies the text columns unchanged and converts the date and amount columns through
' DataListUtility. The public constructor gives an empty row for callers that fill it themselves.
Namespace DataLists.TopLevel

<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
<System.SerializableAttribute()> _
Public NotInheritable Class ConstituentProfileDashboardFirstGiftDatalistRow
   '''<summary> The Date type constant.</summary>
   Private _DATE As Global.System.Nullable(Of Global.System.DateTime)
   ''' <summary>
   ''' Brackets escape the reserved word Date so the property keeps the column's name; being
   ''' Nullable, it can hold no date.
   ''' </summary>
   Public Property [DATE]() As Global.System.Nullable(Of Global.System.DateTime)
      Get
         Return _DATE
      End Get
      Set(ByVal value As Global.System.Nullable(Of Global.System.DateTime))
         _DATE = value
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
   '''<summary> The TotalAmount type constant.</summary>
   Private _TOTALAMOUNT As Global.System.Decimal
   ''' <summary>
   ''' A plain Decimal, unlike DATE, so it can never be Nothing. It holds whatever
   ''' DataListStringValueToDec returns, or 0 on a row made with the public constructor.
   ''' </summary>
   Public Property TOTALAMOUNT() As Global.System.Decimal
      Get
         Return _TOTALAMOUNT
      End Get
      Set(ByVal value As Global.System.Decimal)
         _TOTALAMOUNT = value
      End Set
   End Property
   '''<summary> The Purpose type constant.</summary>
   Private _PURPOSE As Global.System.String
   Public Property PURPOSE() As Global.System.String
      Get
         Return _PURPOSE
      End Get
      Set(ByVal value As Global.System.String)
         _PURPOSE = value
      End Set
   End Property
   '''<summary> The SplitAmount type constant.</summary>
   Private _SPLITAMOUNT As Global.System.Decimal
   Public Property SPLITAMOUNT() As Global.System.Decimal
      Get
         Return _SPLITAMOUNT
      End Get
      Set(ByVal value As Global.System.Decimal)
         _SPLITAMOUNT = value
      End Set
   End Property

   '''<summary> The ConstituentName type constant.</summary>
   Private _CONSTITUENTNAME As Global.System.String
   Public Property CONSTITUENTNAME() As Global.System.String
      Get
         Return _CONSTITUENTNAME
      End Get
      Set(ByVal value As Global.System.String)
         _CONSTITUENTNAME = value
      End Set
   End Property

   ''' <summary>
   ''' Leaves every field at its default: DATE is Nothing, both amounts are 0 and the strings are
   ''' Nothing.
   ''' </summary>
   Public Sub New()
      MyBase.New()
   End Sub

   ''' <summary>
   ''' Values are read by position. Index 0 becomes DATE, indices 2 and 4 go through the decimal
   ''' converter into TOTALAMOUNT and SPLITAMOUNT, and indices 1, 3 and 5 stay text. The array order
   ''' must therefore match the list's output columns. Being Friend, this constructor is reached
   ''' from outside the assembly only through the list's row factory.
   ''' </summary>
   Friend Sub New(ByVal dataListRowValues As String())
      MyBase.New()

      ' Verify that the correct number of columns was returned
      Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(5, dataListRowValues, ConstituentProfileDashboardFirstGiftDatalist.SpecId)

      ' Column 0: DATE
      Me._DATE = DataListUtility.DataListStringValueToDate(dataListRowValues(0))
      ' Column 1: TYPE
      Me._TYPE = dataListRowValues(1)
      ' Column 2: TOTALAMOUNT
      Me._TOTALAMOUNT = DataListUtility.DataListStringValueToDec(dataListRowValues(2))
      ' Column 3: PURPOSE
      Me._PURPOSE = dataListRowValues(3)
      ' Column 4: SPLITAMOUNT
      Me._SPLITAMOUNT = DataListUtility.DataListStringValueToDec(dataListRowValues(4))

      ' Column 5: CONSTITUENTNAME
      Me._CONSTITUENTNAME = dataListRowValues(5)

   End Sub

End Class
End Namespace
