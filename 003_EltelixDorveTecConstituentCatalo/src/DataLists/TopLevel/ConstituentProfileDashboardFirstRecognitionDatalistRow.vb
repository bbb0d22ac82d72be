' Holds one row of ConstituentProfileDashboardFirstRecognitionDatalist. The list's CreateListRow
' delegate hands the string values to the Friend constructor, which converts the date and amount
' columns through DataListUtility and keeps the text columns as they are. The public constructor
' yields an empty row.
Namespace DataLists.TopLevel

<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
<System.SerializableAttribute()> _
Public NotInheritable Class ConstituentProfileDashboardFirstRecognitionDatalistRow
   '''<summary> The Date type constant.</summary>
   Private _DATE As Global.System.Nullable(Of Global.System.DateTime)
   ''' <summary>
   ''' Brackets escape the reserved word Date; the Nullable type allows a row with no date.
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
   ''' Not Nullable, so a missing amount cannot be Nothing here; a row made with the public
   ''' constructor holds 0.
   ''' </summary>
   Public Property TOTALAMOUNT() As Global.System.Decimal
      Get
         Return _TOTALAMOUNT
      End Get
      Set(ByVal value As Global.System.Decimal)
         _TOTALAMOUNT = value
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

   Public Sub New()
      MyBase.New()
   End Sub

   ''' <summary>
   ''' Positional mapping: index 0 goes to DATE, index 2 goes through the decimal converter to
   ''' TOTALAMOUNT, and indices 1 and 3 stay text. The values must arrive in that column order.
   ''' </summary>
   Friend Sub New(ByVal dataListRowValues As String())
      MyBase.New()

      ' Verify that the correct number of columns was returned
      Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(3, dataListRowValues, ConstituentProfileDashboardFirstRecognitionDatalist.SpecId)

      ' Column 0: DATE
      Me._DATE = DataListUtility.DataListStringValueToDate(dataListRowValues(0))
      ' Column 1: TYPE
      Me._TYPE = dataListRowValues(1)
      ' Column 2: TOTALAMOUNT
      Me._TOTALAMOUNT = DataListUtility.DataListStringValueToDec(dataListRowValues(2))

      ' Column 3: CONSTITUENTNAME
      Me._CONSTITUENTNAME = dataListRowValues(3)

   End Sub

End Class
End Namespace
