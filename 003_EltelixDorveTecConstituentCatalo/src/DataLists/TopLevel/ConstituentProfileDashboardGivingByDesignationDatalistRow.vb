' Holds one row of ConstituentProfileDashboardGivingByDesignationDatalist: a text NAME followed by
' three amount-and-count pairs. The list's CreateListRow delegate passes each row's string values
' to the Friend constructor. That constructor converts the amounts with DataListStringValueToDec
' and the counts with DataListStringValueToInt. The public constructor leaves every amount and
' count at 0.
Namespace DataLists.TopLevel

<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
<System.SerializableAttribute()> _
Public NotInheritable Class ConstituentProfileDashboardGivingByDesignationDatalistRow
   '''<summary> The Name type constant.</summary>
   Private _NAME As Global.System.String
   Public Property NAME() As Global.System.String
      Get
         Return _NAME
      End Get
      Set(ByVal value As Global.System.String)
         _NAME = value
      End Set
   End Property
   '''<summary> The ConstituentAmount type constant.</summary>
   Private _CONSTITUENTAMOUNT As Global.System.Decimal
   ''' <summary>
   ''' Plain Decimal, so it always holds a value: whatever the converter returns for its column, or
   ''' 0 on a row built empty.
   ''' </summary>
   Public Property CONSTITUENTAMOUNT() As Global.System.Decimal
      Get
         Return _CONSTITUENTAMOUNT
      End Get
      Set(ByVal value As Global.System.Decimal)
         _CONSTITUENTAMOUNT = value
      End Set
   End Property
   '''<summary> The ConstituentNumber type constant.</summary>
   Private _CONSTITUENTNUMBER As Global.System.Int32
   ''' <summary>
   ''' Plain Int32, filled through DataListStringValueToInt, so a count column that the converter
   ''' cannot parse depends on that utility's behavior and not on anything here.
   ''' </summary>
   Public Property CONSTITUENTNUMBER() As Global.System.Int32
      Get
         Return _CONSTITUENTNUMBER
      End Get
      Set(ByVal value As Global.System.Int32)
         _CONSTITUENTNUMBER = value
      End Set
   End Property
   '''<summary> The MemberAmount type constant.</summary>
   Private _MEMBERAMOUNT As Global.System.Decimal
   Public Property MEMBERAMOUNT() As Global.System.Decimal
      Get
         Return _MEMBERAMOUNT
      End Get
      Set(ByVal value As Global.System.Decimal)
         _MEMBERAMOUNT = value
      End Set
   End Property
   '''<summary> The MemberNumber type constant.</summary>
   Private _MEMBERNUMBER As Global.System.Int32
   Public Property MEMBERNUMBER() As Global.System.Int32
      Get
         Return _MEMBERNUMBER
      End Get
      Set(ByVal value As Global.System.Int32)
         _MEMBERNUMBER = value
      End Set
   End Property
   '''<summary> The AssociatedGroupsAmount type constant.</summary>
   Private _ASSOCIATEDGROUPSAMOUNT As Global.System.Decimal
   Public Property ASSOCIATEDGROUPSAMOUNT() As Global.System.Decimal
      Get
         Return _ASSOCIATEDGROUPSAMOUNT
      End Get
      Set(ByVal value As Global.System.Decimal)
         _ASSOCIATEDGROUPSAMOUNT = value
      End Set
   End Property
   '''<summary> The AssociatedGroupsNumber type constant.</summary>
   Private _ASSOCIATEDGROUPSNUMBER As Global.System.Int32
   Public Property ASSOCIATEDGROUPSNUMBER() As Global.System.Int32
      Get
         Return _ASSOCIATEDGROUPSNUMBER
      End Get
      Set(ByVal value As Global.System.Int32)
         _ASSOCIATEDGROUPSNUMBER = value
      End Set
   End Property

   ''' <summary>
   ''' Leaves NAME as Nothing and all three amounts and all three counts at 0.
   ''' </summary>
   Public Sub New()
      MyBase.New()
   End Sub

   ''' <summary>
   ''' Values are positional: index 0 is NAME, taken as text. The odd indices 1, 3 and 5 are amounts
   ''' read as Decimal, and the even indices 2, 4 and 6 are the matching counts read as Int32. For
   ''' example, index 3 fills MEMBERAMOUNT and index 4 fills MEMBERNUMBER. Reordering the output
   ''' columns would put amounts into counts, so keep this order in step with the list.
   ''' </summary>
   Friend Sub New(ByVal dataListRowValues As String())
      MyBase.New()

      ' Verify that the correct number of columns was returned
      Eltelix.DorveTec.WebAPI.DataListServices.ValidateDataListOutputColumnCount(6, dataListRowValues, ConstituentProfileDashboardGivingByDesignationDatalist.SpecId)

      ' Column 0: NAME
      Me._NAME = dataListRowValues(0)
      ' Column 1: CONSTITUENTAMOUNT
      Me._CONSTITUENTAMOUNT = DataListUtility.DataListStringValueToDec(dataListRowValues(1))
      ' Column 2: CONSTITUENTNUMBER
      Me._CONSTITUENTNUMBER = DataListUtility.DataListStringValueToInt(dataListRowValues(2))
      ' Column 3: MEMBERAMOUNT
      Me._MEMBERAMOUNT = DataListUtility.DataListStringValueToDec(dataListRowValues(3))
      ' Column 4: MEMBERNUMBER
      Me._MEMBERNUMBER = DataListUtility.DataListStringValueToInt(dataListRowValues(4))
      ' Column 5: ASSOCIATEDGROUPSAMOUNT
      Me._ASSOCIATEDGROUPSAMOUNT = DataListUtility.DataListStringValueToDec(dataListRowValues(5))
      ' Column 6: ASSOCIATEDGROUPSNUMBER
      Me._ASSOCIATEDGROUPSNUMBER = DataListUtility.DataListStringValueToInt(dataListRowValues(6))

   End Sub

End Class
End Namespace
