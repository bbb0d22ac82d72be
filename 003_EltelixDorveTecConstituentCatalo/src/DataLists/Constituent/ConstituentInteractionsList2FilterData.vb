' Holds the optional filter settings for the List2 interactions data list and turns them into the
' DataFormItem that ConstituentInteractionsList2.GetRows stores as the request's Parameters.
' Callers set any of the six properties and then hand the object to GetRows, which calls
' BuildDataFormItemForFilter once. Each key written by the builder is the property name as a
' literal string, so renaming a property does not change the key that is sent.
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports System.CodeDom.Compiler
Imports System.Reflection

Namespace DataLists.Constituent
    <Serializable()> _
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentInteractionsList2FilterData
        Public Enum SITEFILTERMODEVALUES
            All_Sites = 0
            My_Site = 1
            My_SiteS_Branch = 2
            Selected_Sites = 3
        End Enum

        Public Enum DATEFILTERVALUES
            All = 0
            This_Year = 1
            This_Quarter = 2
            This_Month = 3
            This_Week = 4
            Next_Week = 5
            Next_Month = 6
            Next_Quarter = 7
            Next_Year = 8
            Specific_Date_Range = 9
        End Enum

        Public Enum STATUSVALUES
            Pending = 1
            Completed = 2
            Canceled = 4
            Declined = 5
        End Enum

        ''' <summary>
        ''' Defaults to All_Sites, so a new filter sends site mode 0 unless it is changed.
        ''' </summary>
        Private _SITEFILTERMODE As SITEFILTERMODEVALUES = SITEFILTERMODEVALUES.All_Sites
        ''' <summary>
        ''' Nothing means no type was chosen; boxing a Nullable that has no value gives Nothing.
        ''' </summary>
        Private _TYPEFILTER As Nullable(Of Guid)
        Private _DATEFILTER As DATEFILTERVALUES = DATEFILTERVALUES.All
        Private _STARTDATE As Nullable(Of Date)
        Private _ENDDATE As Nullable(Of Date)
        ''' <summary>
        ''' Has no initializer, so it starts as 0, which is none of the named STATUSVALUES members
        ''' (1, 2, 4, 5).
        ''' </summary>
        Private _STATUS As STATUSVALUES

        Public Property SITEFILTERMODE() As SITEFILTERMODEVALUES
            Get
                Return _SITEFILTERMODE
            End Get
            Set(ByVal value As SITEFILTERMODEVALUES)
                _SITEFILTERMODE = value
            End Set
        End Property
        Public Property TYPEFILTER() As Nullable(Of Guid)
            Get
                Return _TYPEFILTER
            End Get
            Set(ByVal value As Nullable(Of Guid))
                _TYPEFILTER = value
            End Set
        End Property
        Public Property DATEFILTER() As DATEFILTERVALUES
            Get
                Return _DATEFILTER
            End Get
            Set(ByVal value As DATEFILTERVALUES)
                _DATEFILTER = value
            End Set
        End Property
        Public Property STARTDATE() As Nullable(Of Date)
            Get
                Return _STARTDATE
            End Get
            Set(ByVal value As Nullable(Of Date))
                _STARTDATE = value
            End Set
        End Property
        Public Property ENDDATE() As Nullable(Of Date)
            Get
                Return _ENDDATE
            End Get
            Set(ByVal value As Nullable(Of Date))
                _ENDDATE = value
            End Set
        End Property
        Public Property [STATUS]() As STATUSVALUES
            Get
                Return _STATUS
            End Get
            Set(ByVal value As STATUSVALUES)
                _STATUS = value
            End Set
        End Property


        ''' <summary>
        ''' Friend and called from ConstituentInteractionsList2.GetRows. Returns Nothing instead of
        ''' an item whose Values collection is missing or empty.
        ''' </summary>
        Friend Function BuildDataFormItemForFilter() As DataFormItem
            Dim item As New DataFormItem
            ' Object-typed, so each property is boxed before the call. An enum always boxes to a
            ' non-null value, while a Nullable without a value boxes to Nothing. For example, a
            ' fresh filter passes SITEFILTERMODE as All_Sites (0) and TYPEFILTER as Nothing.
            Dim value As Object = Nothing

            value = Me.SITEFILTERMODE
            item.SetValueIfNotNull("SITEFILTERMODE", value)
            value = Me.TYPEFILTER
            item.SetValueIfNotNull("TYPEFILTER", value)
            value = Me.DATEFILTER
            item.SetValueIfNotNull("DATEFILTER", value)
            ' STARTDATE and ENDDATE are passed whenever they hold a value, whatever DATEFILTER is
            ' set to; nothing here ties them to Specific_Date_Range.
            value = Me.STARTDATE
            item.SetValueIfNotNull("STARTDATE", value)
            value = Me.ENDDATE
            item.SetValueIfNotNull("ENDDATE", value)
            value = Me.STATUS
            item.SetValueIfNotNull("STATUS", value)

            ' Nothing is tested first, and OrElse short-circuits, so Count is never read on a
            ' missing collection.
            If (item.Values Is Nothing) OrElse (item.Values.Count = 0) Then
                item = Nothing
            End If
            Return item
        End Function
    End Class
End Namespace
