' Serializable data types for KPI instances, their goals, history settings and dated milestones,
' plus a small dashboard-tab entry type, all shaped for XmlSerializer under the bb_dorvetec_kpi
' namespace. A KpiInstance owns one KpiInstanceGoal, an optional KpiInstanceHistoryOptions and a
' list of KpiInstanceMilestone entries. Its equality operator and Clone walk into each of these
' through their own operators and Clone methods. KpiInstanceGoal turns its aim type and four
' threshold values into yellow and green targets, and computes variance and ratio against its goal
' value. KpiInstanceMilestone.TryGetGoalValueFromMilestones interpolates the goal and targets for
' a given day between date-ordered milestones.
Namespace Kpi
    ''' <summary>
    ''' Holds its own ID, the ID of a KPI instance, a display name and a goal type, each written as
    ''' an XML attribute. No constructor sets GoalType, so it keeps the enum's default until
    ''' assigned.
    ''' </summary>
    <Serializable()> _
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_kpi")> _
    <System.Xml.Serialization.XmlRootAttribute(ElementName:="KpiDashboardPageTabKpiInstance", [Namespace]:="bb_dorvetec_kpi")> _
    Public Class KpiDashboardPageTabKpiInstance

        Private _id, _kpiInstanceID As Guid
        Private _name As String
        Private _goalType As KpiGoalType

        <Xml.Serialization.XmlAttribute()> _
        Public Property ID() As Guid
            Get
                Return _id
            End Get
            Set(ByVal value As Guid)
                _id = value
            End Set
        End Property

        <Xml.Serialization.XmlAttribute()> _
        Public Property KpiInstanceID() As Guid
            Get
                Return _kpiInstanceID
            End Get
            Set(ByVal value As Guid)
                _kpiInstanceID = value
            End Set
        End Property

        <Xml.Serialization.XmlAttribute()> _
        Public Property Name() As String
            Get
                Return _name
            End Get
            Set(ByVal value As String)
                _name = value
            End Set
        End Property

        <Xml.Serialization.XmlAttribute()> _
        Public Property GoalType() As KpiGoalType
            Get
                Return _goalType
            End Get
            Set(ByVal value As KpiGoalType)
                _goalType = value
            End Set
        End Property

        ''' <summary>
        ''' Parameterless constructor used by XmlSerializer, which needs one to create the object
        ''' before filling its attributes.
        ''' </summary>
        Public Sub New()
        End Sub

        Public Sub New(ByVal kpiInstanceID As Guid, ByVal name As String)
            _kpiInstanceID = kpiInstanceID
            _name = name
        End Sub

        ''' <summary>
        ''' Chains to the two-argument constructor for the instance ID and name, then sets this
        ''' entry's own ID.
        ''' </summary>
        Public Sub New(ByVal id As Guid, ByVal kpiInstanceID As Guid, ByVal name As String)
            Me.New(kpiInstanceID, name)
            _id = id
        End Sub

    End Class

    ''' <summary>
    ''' Sealed KPI instance record. Name, ID, KpiCatalogID and StatusChangedAlertId go to XML
    ''' attributes, while the other public read/write properties become child elements under
    ''' XmlSerializer's defaults.
    ''' </summary>
    <Serializable()> _
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_kpi")> _
    <System.Xml.Serialization.XmlRootAttribute(ElementName:="KpiInstance", [Namespace]:="bb_dorvetec_kpi")> _
    Public NotInheritable Class KpiInstance

        Private _id, _kpiCatalogID As Guid
        Private _name, _description As String
        ''' <summary>
        ''' Goal and Milestones start as live objects, so an instance built by the parameterless
        ''' constructor, as XmlSerializer builds it, can be filled without null checks.
        ''' </summary>
        Private _goal As New KpiInstanceGoal
        Private _milestones As New List(Of KpiInstanceMilestone)
        Private _siteFilterEnabledForInstance As Boolean
        ''' <summary>
        ''' Stays Nothing unless the site filter was enabled at the moment SitesSelected was
        ''' assigned; see its setter.
        ''' </summary>
        Private _sitesSelected As DataForms.DataFormItemArrayValue
        Private _parameters As DataForms.DataFormItem
        Private _historyOptions As KpiInstanceHistoryOptions
        Private _contextRecordID As String
        Private _dateAdded As DateTime
        Private _dateChanged As DateTime
        ''' <summary>
        ''' Both user names start empty to match their DefaultValue("") attributes, so XmlSerializer
        ''' leaves them out of the XML until they are given a real value.
        ''' </summary>
        Private _addedByUserName As String = String.Empty
        Private _changedByUserName As String = String.Empty
        Private _useTimePrecision As Boolean
        Private _statusChangedAlertId As Guid


        <Xml.Serialization.XmlAttribute()> _
        Public Property ID() As Guid
            Get
                Return _id
            End Get
            Set(ByVal value As Guid)
                _id = value
            End Set
        End Property

        <Xml.Serialization.XmlAttribute()> _
        Public Property KpiCatalogID() As Guid
            Get
                Return _kpiCatalogID
            End Get
            Set(ByVal value As Guid)
                _kpiCatalogID = value
            End Set
        End Property

        <Xml.Serialization.XmlAttribute()> _
        Public Property Name() As String
            Get
                Return _name
            End Get
            Set(ByVal value As String)
                _name = value
            End Set
        End Property

        Public Property Description() As String
            Get
                Return _description
            End Get
            Set(ByVal value As String)
                _description = value
            End Set
        End Property

        Public Property Goal() As KpiInstanceGoal
            Get
                Return _goal
            End Get
            Set(ByVal value As KpiInstanceGoal)
                _goal = value
            End Set
        End Property

        Public Property Milestones() As List(Of KpiInstanceMilestone)
            Get
                Return _milestones
            End Get
            Set(ByVal value As List(Of KpiInstanceMilestone))
                ' Assigning Nothing empties the current list in place instead of storing Nothing.
                ' Any caller still holding the old list sees it cleared.
                If value Is Nothing Then
                    _milestones.Clear()
                Else
                    _milestones = value
                End If
            End Set
        End Property

        Public Property SiteFilterEnabledForInstance() As Boolean
            Get
                Return _siteFilterEnabledForInstance
            End Get
            Set(ByVal value As Boolean)
                _siteFilterEnabledForInstance = value
            End Set
        End Property

        Public Property SitesSelected() As DataForms.DataFormItemArrayValue
            Get
                Return _sitesSelected
            End Get
            Set(ByVal value As DataForms.DataFormItemArrayValue)
                ' The flag is read at assignment time: with SiteFilterEnabledForInstance False,
                ' any value is discarded and Nothing is stored, so set the flag first. Turning the
                ' flag off later does not clear sites already stored.
                If _siteFilterEnabledForInstance Then _sitesSelected = value Else _sitesSelected = Nothing
            End Set
        End Property

        Public Property Parameters() As DataForms.DataFormItem
            Get
                Return _parameters
            End Get
            Set(ByVal value As DataForms.DataFormItem)
                _parameters = value
            End Set
        End Property

        ''' <summary>
        ''' May be Nothing; the equality operator and Clone both accept a missing value.
        ''' </summary>
        Public Property HistoryOptions() As KpiInstanceHistoryOptions ' one or zero of these exist per kpi instance
            Get
                Return _historyOptions
            End Get
            Set(ByVal value As KpiInstanceHistoryOptions)
                _historyOptions = value
            End Set
        End Property

        Public Property ContextRecordID() As String
            Get
                Return _contextRecordID
            End Get
            Set(ByVal value As String)
                ' Nothing is normalized to an empty string, though the field itself stays Nothing
                ' until this setter first runs.
                If value Is Nothing Then
                    _contextRecordID = String.Empty
                Else
                    _contextRecordID = value
                End If
            End Set
        End Property

        Public Property DateAdded() As DateTime
            Get
                Return _dateAdded
            End Get
            Set(ByVal value As DateTime)
                _dateAdded = value
            End Set
        End Property

        Public Property DateChanged() As DateTime
            Get
                Return _dateChanged
            End Get
            Set(ByVal value As DateTime)
                _dateChanged = value
            End Set
        End Property

        <ComponentModel.DefaultValue("")> _
        Public Property AddedByUserName() As String
            Get
                Return _addedByUserName
            End Get
            Set(ByVal value As String)
                _addedByUserName = value
            End Set
        End Property

        <ComponentModel.DefaultValue("")> _
        Public Property ChangedByUserName() As String
            Get
                Return _changedByUserName
            End Get
            Set(ByVal value As String)
                _changedByUserName = value
            End Set
        End Property

        ''' <summary>
        ''' With the default False, XmlSerializer omits the element unless time precision is turned
        ''' on.
        ''' </summary>
        <ComponentModel.DefaultValue(False)> _
        Public Property UseTimePrecision() As Boolean
            Get
                Return _useTimePrecision
            End Get
            Set(ByVal value As Boolean)
                _useTimePrecision = value
            End Set
        End Property

        <Xml.Serialization.XmlAttributeAttribute()> _
        Public Property StatusChangedAlertId() As System.Guid
            Get
                Return Me._statusChangedAlertId
            End Get
            Set(ByVal value As System.Guid)
                Me._statusChangedAlertId = value
            End Set
        End Property

        ''' <summary>
        ''' Needed by XmlSerializer. It leaves Goal as a fresh default goal (aim type High) and
        ''' Milestones as an empty list.
        ''' </summary>
        Public Sub New()
        End Sub


        ''' <summary>
        ''' Replaces the initial goal with a new one whose only set field is GoalType; its aim type
        ''' stays High and all its values stay zero.
        ''' </summary>
        Public Sub New(ByVal kpiCatalogID As Guid, ByVal goalType As KpiGoalType)
            _kpiCatalogID = kpiCatalogID
            _goal = New KpiInstanceGoal
            _goal.GoalType = goalType
        End Sub

        ''' <summary>
        ''' Returns True if the two objects are equal in value, and not necessarily the same object
        ''' </summary>
        ''' <param name="v1"></param>
        ''' <param name="v2"></param>
        ''' <returns></returns>
        Public Shared Operator =(ByVal v1 As KpiInstance, ByVal v2 As KpiInstance) As Boolean
            ' Two Nothing references are equal and exactly one Nothing is unequal, which also
            ' keeps the field reads below from hitting a null reference.
            If v1 Is Nothing AndAlso v2 Is Nothing Then Return True
            If (v1 Is Nothing) Xor (v2 Is Nothing) Then Return False
            ' Milestones are compared as an unordered collection. The counts must match, and each
            ' milestone of v1 must find a partner in v2 with the same date and value under
            ' KpiInstanceMilestone's = operator. For example, two lists holding the same two
            ' milestones in opposite order compare equal.
            If v1._milestones.Count <> v2._milestones.Count Then Return False

            Dim bMilestoneExistsInv2 As Boolean = False
            For Each m1 As KpiInstanceMilestone In v1._milestones
                For Each m2 As KpiInstanceMilestone In v2._milestones
                    If m1 = m2 Then
                        bMilestoneExistsInv2 = True
                        Exit For
                    End If
                Next
                If bMilestoneExistsInv2 Then
                    ' Reset the flag so that the next v1 milestone has to find its own match.
                    bMilestoneExistsInv2 = False
                Else
                    Return False
                End If
            Next

            ' Goal and HistoryOptions are compared with their own value operators, and Parameters
            ' are compared as XML text ignoring case. VB string equality treats Nothing and an
            ' empty string as equal, so a Nothing Description matches "". DateAdded, DateChanged,
            ' the user names, ContextRecordID, UseTimePrecision and the site settings are not
            ' compared.
            Return v1.Description = v2.Description _
            AndAlso v1.Goal = v2.Goal _
            AndAlso v1.HistoryOptions = v2.HistoryOptions _
            AndAlso v1.ID = v2.ID _
            AndAlso v1.KpiCatalogID = v2.KpiCatalogID _
            AndAlso v1.Name = v2.Name _
            AndAlso v1.StatusChangedAlertId = v2.StatusChangedAlertId _
            AndAlso String.Compare(DataForms.DataFormItem.ObjectToXml(v1.Parameters), DataForms.DataFormItem.ObjectToXml(v2.Parameters), True) = 0
        End Operator

        ''' <summary>
        ''' Returns True if the two objects are NOT equal in value, and not necessarily the same object
        ''' </summary>
        ''' <param name="v1"></param>
        ''' <param name="v2"></param>
        ''' <returns></returns>
        Public Shared Operator <>(ByVal v1 As KpiInstance, ByVal v2 As KpiInstance) As Boolean
            ' Defined as the negation of =, so the two operators always agree.
            Return Not (v1 = v2)
        End Operator

        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            ' TryCast yields Nothing for Nothing or for any other type, and because Me is never
            ' Nothing the operator then returns False.
            Return Me = TryCast(obj, KpiInstance)
        End Function

        Public Overrides Function GetHashCode() As Integer
            ' Equal instances always share their ID.
            Return _id.GetHashCode()
        End Function

        ''' <summary>Duplicates this object.</summary>
        ''' <returns>A copy of this object</returns>
        Public Function Clone() As KpiInstance
            ' Starts from a default instance, so the copy's milestone list is a new list of its
            ' own rather than a shared one.
            Dim ki As New KpiInstance

            ki._addedByUserName = _addedByUserName
            ki._changedByUserName = _changedByUserName
            ki._dateAdded = _dateAdded
            ki._dateChanged = _dateChanged
            ki._description = _description
            ' Goal is cloned without a null check, so Goal must not be Nothing when Clone is
            ' called.
            ki._goal = _goal.Clone()
            ' A missing HistoryOptions or Parameters stays Nothing in the copy. Goal, parameters,
            ' selected sites and milestones are copied rather than shared.
            If _historyOptions IsNot Nothing Then ki._historyOptions = _historyOptions.Clone
            ki._id = _id
            ki._kpiCatalogID = _kpiCatalogID
            ki._name = _name
            If _parameters IsNot Nothing Then ki._parameters = _parameters.Clone()
            ki._statusChangedAlertId = _statusChangedAlertId
            ki._contextRecordID = _contextRecordID
            ki._useTimePrecision = _useTimePrecision
            ki._siteFilterEnabledForInstance = _siteFilterEnabledForInstance
            ' Each selected site is cloned into a new array value, and the copy gets Nothing when
            ' the source has none. The field is assigned directly, bypassing the SitesSelected
            ' setter's flag check.
            If _sitesSelected IsNot Nothing Then
                Dim sites As New List(Of DataForms.DataFormItem)
                For Each site As DataForms.DataFormItem In _sitesSelected.Items
                    sites.Add(site.Clone())
                Next
                ki._sitesSelected = New DataForms.DataFormItemArrayValue(sites.ToArray())
            End If
            Dim m As KpiInstanceMilestone
            ' KpiInstanceMilestone.Clone copies only date and value, so milestones in the copy
            ' carry zero thresholds. The equality operator still treats them as equal because it
            ' compares only date and value.
            For Each m In _milestones
                ki._milestones.Add(m.Clone())
            Next
            Return ki
        End Function

    End Class

    ''' <summary>
    ''' Goal settings for a KPI instance: goal type, retrieval and indicator kinds, aim type, target
    ''' value and four threshold values. The aim type decides which threshold pair applies: the
    ''' upward pair when aiming High and the downward pair when aiming Low.
    ''' </summary>
    <Serializable()> _
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_kpi")> _
    <System.Xml.Serialization.XmlRootAttribute(ElementName:="KpiInstanceGoal", [Namespace]:="bb_dorvetec_kpi")> _
    Public NotInheritable Class KpiInstanceGoal

        Private _goalType As KpiGoalType
        Private _goalRetrievalType As KpiGoalRetrievalType
        Private _indicatorType As KpiGoalIndicatorType
        ''' <summary>
        ''' New goals aim High unless told otherwise, which makes the upward thresholds the ones in
        ''' use.
        ''' </summary>
        Private _goalAimType As KpiGoalAimType = KpiGoalAimType.High
        Private _upwardLowValue As Decimal
        Private _upwardMidValue As Decimal
        Private _value As Decimal
        Private _downwardMidValue As Decimal
        Private _downwardHighValue As Decimal

        <Xml.Serialization.XmlAttributeAttribute()> _
        Public Property GoalType() As KpiGoalType
            Get
                Return Me._goalType
            End Get
            Set(ByVal value As KpiGoalType)
                Me._goalType = value
            End Set
        End Property

        <Xml.Serialization.XmlAttributeAttribute()> _
        Public Property GoalRetrievalType() As KpiGoalRetrievalType
            Get
                Return Me._goalRetrievalType
            End Get
            Set(ByVal value As KpiGoalRetrievalType)
                Me._goalRetrievalType = value
            End Set
        End Property

        ''' <summary>
        ''' This property has no attribute marker, so it is serialized as a child element, unlike
        ''' its neighbours.
        ''' </summary>
        Public Property IndicatorType() As KpiGoalIndicatorType
            Get
                Return Me._indicatorType
            End Get
            Set(ByVal value As KpiGoalIndicatorType)
                Me._indicatorType = value
            End Set
        End Property

        ''' <summary>
        ''' Derived from GoalType through KpiSpec.GetGoalDbType and never stored in XML.
        ''' </summary>
        <Xml.Serialization.XmlIgnore()> _
        Public ReadOnly Property GoalDbType() As SqlDbType
            Get
                Return KpiSpec.GetGoalDbType(Me._goalType)
            End Get
        End Property

        <Xml.Serialization.XmlAttributeAttribute()> _
        Public Property GoalAimType() As KpiGoalAimType
            Get
                Return Me._goalAimType
            End Get
            Set(ByVal value As KpiGoalAimType)
                Me._goalAimType = value
            End Set
        End Property

        ''' <summary>
        ''' A zero threshold equals the declared default and is left out of the XML, and
        ''' deserializing a goal without it leaves zero.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        <ComponentModel.DefaultValue(GetType(Decimal), "0")> _
        Public Property UpwardLowValue() As Decimal
            Get
                Return Me._upwardLowValue
            End Get
            Set(ByVal value As Decimal)
                Me._upwardLowValue = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        <ComponentModel.DefaultValue(GetType(Decimal), "0")> _
        Public Property UpwardMidValue() As Decimal
            Get
                Return Me._upwardMidValue
            End Get
            Set(ByVal value As Decimal)
                Me._upwardMidValue = value
            End Set
        End Property

        ''' <summary>
        ''' Value has no DefaultValue, so it is always written, even when zero.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()> _
        Public Property Value() As Decimal
            Get
                Return Me._value
            End Get
            Set(ByVal value As Decimal)
                Me._value = value
            End Set
        End Property

        <Xml.Serialization.XmlAttributeAttribute()> _
        <ComponentModel.DefaultValue(GetType(Decimal), "0")> _
        Public Property DownwardMidValue() As Decimal
            Get
                Return Me._downwardMidValue
            End Get
            Set(ByVal value As Decimal)
                Me._downwardMidValue = value
            End Set
        End Property

        <System.Xml.Serialization.XmlAttributeAttribute()> _
        <ComponentModel.DefaultValue(GetType(Decimal), "0")> _
        Public Property DownwardHighValue() As Decimal
            Get
                Return Me._downwardHighValue
            End Get
            Set(ByVal value As Decimal)
                Me._downwardHighValue = value
            End Set
        End Property

        ''' <summary>
        ''' Uses the current thread culture and zero decimal places. It returns Nothing for a goal
        ''' type other than Money, Number or Percent.
        ''' </summary>
        <Xml.Serialization.XmlIgnore()> _
        Public ReadOnly Property FormattedValue() As String
            Get
                Return FormatGoalValue(_goalType, _value)
            End Get
        End Property

        <xml.serialization.xmlignore()> _
        Public ReadOnly Property YellowTarget() As Decimal
            Get
                ' Delegates to GetYellowTarget with this goal's fields, so the value is recomputed
                ' on every read and never stored.
                Return GetYellowTarget(_goalAimType, _upwardLowValue, _upwardMidValue, _downwardMidValue, _downwardHighValue)
            End Get
        End Property

        <xml.serialization.xmlignore()> _
        Public ReadOnly Property GreenTarget() As Decimal
            Get
                ' Delegates to GetGreenTarget with the same fields, recomputed on every read.
                Return GetGreenTarget(_goalAimType, _upwardLowValue, _upwardMidValue, _downwardMidValue, _downwardHighValue)
            End Get
        End Property

        Public Sub New()

        End Sub

        ''' <summary>
        ''' Sets type, aim and target value. The thresholds, retrieval type and indicator type stay
        ''' at their zero defaults.
        ''' </summary>
        Public Sub New(ByVal goalType As KpiGoalType, ByVal goalAimType As KpiGoalAimType, ByVal value As Decimal)
            _goalType = goalType
            _goalAimType = goalAimType
            _value = value
        End Sub

        ''' <summary>Formats a goal value based on the goal type and valid goal values</summary>
        ''' <param name="goalType">The <see cref="KpiGoalType" /> of the goal value.</param>
        ''' <param name="goalValue">Goal value to format</param>
        ''' <returns></returns>
        Public Shared Function FormatGoalValue(ByVal goalType As KpiGoalType, ByVal goalValue As Decimal) As String
            ' Zero decimal places in the current culture.
            Return FormatGoalValue(goalType, goalValue, 0)
        End Function


        ''' <summary>Formats a goal value based on the goal type and valid goal values</summary>
        ''' <param name="goalType">The <see cref="KpiGoalType" /> of the goal value.</param>
        ''' <param name="goalValue">Goal value to format</param>
        ''' <param name="decimalPlaces">The number of decimal places to show</param>
        ''' <returns></returns>
        Public Shared Function FormatGoalValue(ByVal goalType As KpiGoalType, ByVal goalValue As Decimal, ByVal decimalPlaces As Int32) As String
            ' The current culture is cloned before it is changed, so the thread's own culture,
            ' which may be read-only, is left untouched.
            Dim cultureInfo As Globalization.CultureInfo = CType(System.Threading.Thread.CurrentThread.CurrentCulture.Clone(), Globalization.CultureInfo)
            cultureInfo.NumberFormat.CurrencyDecimalDigits = 0
            Return FormatGoalValue(goalType, goalValue, cultureInfo, decimalPlaces)
        End Function

        ''' <summary>Formats a goal value based on the goal type and the provider passed</summary>
        ''' <param name="goalType">The <see cref="KpiGoalType" /> of the goal value.</param>
        ''' <param name="goalValue">Goal value to format</param>
        ''' <param name="provider">Format provider.</param>
        ''' <returns></returns>
        Public Shared Function FormatGoalValue(ByVal goalType As KpiGoalType, ByVal goalValue As Decimal, ByVal provider As IFormatProvider) As String
            ' Zero decimal places with the caller's provider.
            Return FormatGoalValue(goalType, goalValue, provider, 0)
        End Function

        ''' <summary>Formats a goal value based on the goal type and the provider passed</summary>
        ''' <param name="goalType">The <see cref="KpiGoalType" /> of the goal value.</param>
        ''' <param name="goalValue">Goal value to format</param>
        ''' <param name="provider">Format provider.</param>
        ''' <param name="decimalPlaces">The number of decimal places to show.</param>
        ''' <returns></returns>
        Public Shared Function FormatGoalValue(ByVal goalType As KpiGoalType, ByVal goalValue As Decimal, ByVal provider As IFormatProvider, ByVal decimalPlaces As Int32) As String
            ' Money and Number share fixed-point formatting with the given number of decimal
            ' places, so 1234.56 with one place gives 1234.6 in a culture that uses a dot. Percent
            ' uses the p format, which multiplies by 100 and adds the culture's percent sign, so
            ' 0.25 with zero places shows 25. Any other goal type returns Nothing.
            Select Case goalType
                Case KpiGoalType.Money
                    Return goalValue.ToString("f" & decimalPlaces.ToString(), provider)
                Case KpiGoalType.Number
                    Return goalValue.ToString("f" & decimalPlaces.ToString(), provider)
                Case KpiGoalType.Percent
                    Return goalValue.ToString("p" & decimalPlaces.ToString(), provider)
                Case Else
                    Return Nothing
            End Select
        End Function


        ''' <summary>
        ''' Returns True if the two objects are equal in value, and not necessarily the same object
        ''' </summary>
        ''' <param name="v1"></param>
        ''' <param name="v2"></param>
        ''' <returns></returns>
        Public Shared Operator =(ByVal v1 As KpiInstanceGoal, ByVal v2 As KpiInstanceGoal) As Boolean
            ' Null handling matches KpiInstance's operator. Only the target value, aim type and
            ' four thresholds are compared, so GoalType, GoalRetrievalType and IndicatorType may
            ' differ between equal goals.
            If v1 Is Nothing AndAlso v2 Is Nothing Then Return True
            If (v1 Is Nothing) Xor (v2 Is Nothing) Then Return False

            Return v1.DownwardHighValue = v2.DownwardHighValue _
                AndAlso v1.DownwardMidValue = v2.DownwardMidValue _
                AndAlso v1.GoalAimType = v2.GoalAimType _
                AndAlso v1.UpwardLowValue = v2.UpwardLowValue _
                AndAlso v1.UpwardMidValue = v2.UpwardMidValue _
                AndAlso v1.Value = v2.Value
        End Operator

        ''' <summary>
        ''' Returns True if the two objects are NOT equal in value, and not necessarily the same object
        ''' </summary>
        ''' <param name="v1"></param>
        ''' <param name="v2"></param>
        ''' <returns></returns>
        Public Shared Operator <>(ByVal v1 As KpiInstanceGoal, ByVal v2 As KpiInstanceGoal) As Boolean
            Return Not (v1 = v2)
        End Operator

        ''' <summary>Duplicates this object in all respects</summary>
        ''' <returns></returns>
        Public Function Clone() As KpiInstanceGoal
            ' Every field is an enum or a Decimal, so a memberwise copy shares nothing with the
            ' original.
            Return Me.MemberwiseClone()
        End Function

        Public Shared Function GetYellowTarget(ByVal goalAimType As KpiGoalAimType, _
             ByVal goalUpwardLowValue As Decimal, _
             ByVal goalUpwardMidValue As Decimal, _
             ByVal goalDownwardMidValue As Decimal, _
             ByVal goalDownwardHighValue As Decimal) As Decimal
            ' Aiming High picks goalUpwardLowValue and aiming Low picks goalDownwardHighValue. The
            ' two mid values are ignored, and any other aim type returns zero.
            Select Case goalAimType
                Case KpiGoalAimType.High
                    Return goalUpwardLowValue
                Case KpiGoalAimType.Low
                    Return goalDownwardHighValue
                Case Else
                    Return 0
            End Select
        End Function

        Public Shared Function GetGreenTarget(ByVal goalAimType As KpiGoalAimType, _
                                               ByVal goalUpwardLowValue As Decimal, _
                                               ByVal goalUpwardMidValue As Decimal, _
                                               ByVal goalDownwardMidValue As Decimal, _
                                               ByVal goalDownwardHighValue As Decimal) As Decimal
            ' Aiming High picks goalUpwardMidValue and aiming Low picks goalDownwardMidValue. The
            ' other two arguments are ignored, and any other aim type returns zero.
            Select Case goalAimType
                Case KpiGoalAimType.High
                    Return goalUpwardMidValue
                Case KpiGoalAimType.Low
                    Return goalDownwardMidValue
                Case Else
                    Return 0
            End Select
        End Function

        ''' <summary>
        '''  Calculates the variance (as a percent) between goal value
        '''   and passed value (expected to be the actual value).
        '''  Returned value will be negative when underperforming,
        ''' positive when overperforming.
        '''  </summary>
        '''  <param name="actualValue"></param>
        '''  <returns></returns>
        Public Function CalculateVariance(ByVal actualValue As Decimal) As Decimal
            ' Uses this goal's own aim type and target value.
            Return CalculateVariance(_goalAimType, actualValue, _value)
        End Function

        '''  <summary>
        ''' Calculates the variance (as a percent) between goal value
        '''   and passed value (expected to be the actual value).
        '''  Returned value will be negative when underperforming,
        ''' positive when overperforming.
        '''  </summary>
        '''  <param name="goalValue"></param>
        '''  <param name="goalAimType"></param>
        '''  <param name="actualValue"></param>
        '''  <returns></returns>
        Public Shared Function CalculateVariance(ByVal goalAimType As KpiGoalAimType, ByVal actualValue As Decimal, ByVal goalValue As Decimal) As Decimal
            ' A zero goal returns zero rather than dividing. Otherwise the difference is divided
            ' by the goal's magnitude, giving a fraction: goal 200 and actual 150 give -0.25 when
            ' aiming High, and aiming Low flips the sign to 0.25. Using the absolute value keeps
            ' the sign meaningful for negative goals, so goal -200 and actual -150 give 0.25 when
            ' aiming High.
            If goalValue <> 0 Then
                Dim variance As Decimal = (actualValue - goalValue) / Math.Abs(goalValue)
                If goalAimType = KpiGoalAimType.Low Then
                    variance = -1 * variance
                End If
                Return variance
            End If

            Return 0
        End Function

        ''' <summary>
        ''' it is conceivable that this code could be
        ''' changed to accomodate KPIs where setting the goal value
        ''' to zero is legitimate 
        ''' (original assumption in code was that setting goal to zero
        ''' meant KPI on autopilot)
        ''' </summary>
        ''' <param name="actualValue"></param>
        ''' <param name="goalValue"></param>
        ''' <returns></returns>
        Public Shared Function CalculateValueToGoalRatio(ByVal actualValue As Decimal, ByVal goalValue As Decimal) As Decimal
            ' Plain quotient, so actual 150 against goal 200 gives 0.75. A zero goal returns zero
            ' instead of dividing, and the aim type plays no part.
            If goalValue <> 0 Then
                Return actualValue / goalValue
            End If
            Return 0
        End Function

    End Class

    ''' <summary>
    ''' Per-instance history settings: which kind of history to keep and how many items to store.
    ''' Unlike its neighbours, it carries no XML type or root namespace attributes of its own.
    ''' </summary>
    <System.Serializable()> _
    Public Class KpiInstanceHistoryOptions
        Private _historyType As KpiInstanceHistoryType
        Private _numberOfItemsToStore As Integer

        <Xml.Serialization.XmlAttributeAttribute()> _
        Public Property HistoryType() As KpiInstanceHistoryType
            Get
                Return Me._historyType
            End Get
            Set(ByVal value As KpiInstanceHistoryType)
                Me._historyType = value
            End Set
        End Property

        ''' <summary>
        ''' Zero is the default, both here and from the one-argument constructor, and a zero count
        ''' is left out of the XML.
        ''' </summary>
        <Xml.Serialization.XmlAttributeAttribute()> _
        <ComponentModel.DefaultValue(0)> _
        Public Property NumberOfItemsToStore() As Integer
            Get
                Return Me._numberOfItemsToStore
            End Get
            Set(ByVal value As Integer)
                Me._numberOfItemsToStore = value
            End Set
        End Property

        Public Sub New()
        End Sub

        Public Sub New(ByVal historyType As KpiInstanceHistoryType)
            Me.New(historyType, 0)
        End Sub

        Public Sub New(ByVal historyType As KpiInstanceHistoryType, ByVal numberOfItemsToStore As Integer)
            _historyType = historyType
            _numberOfItemsToStore = numberOfItemsToStore
        End Sub

        ''' <summary>
        ''' Returns True if the two objects are equal in value, and not necessarily the same object
        ''' </summary>
        ''' <param name="v1"></param>
        ''' <param name="v2"></param>
        ''' <returns></returns>
        Public Shared Operator =(ByVal v1 As KpiInstanceHistoryOptions, ByVal v2 As KpiInstanceHistoryOptions) As Boolean
            ' Null handling matches the other operators. Two options are equal when both the kind
            ' and the count match.
            If v1 Is Nothing AndAlso v2 Is Nothing Then Return True
            If (v1 Is Nothing) Xor (v2 Is Nothing) Then Return False

            Return v1.HistoryType = v2.HistoryType _
                AndAlso v1.NumberOfItemsToStore = v2.NumberOfItemsToStore
        End Operator

        ''' <summary>
        ''' Returns True if the two objects are NOT equal in value, and not necessarily the same object
        ''' </summary>
        ''' <param name="v1"></param>
        ''' <param name="v2"></param>
        ''' <returns></returns>
        Public Shared Operator <>(ByVal v1 As KpiInstanceHistoryOptions, ByVal v2 As KpiInstanceHistoryOptions) As Boolean
            Return Not (v1 = v2)
        End Operator

        ''' <summary>Duplicates this object in all respects</summary>
        ''' <returns></returns>
        Public Function Clone() As KpiInstanceHistoryOptions
            ' Both fields are value types, so the memberwise copy is independent.
            Return Me.MemberwiseClone()
        End Function

    End Class

    ''' <summary>
    ''' One dated point on a KPI's goal path, holding the goal value for that day and four threshold
    ''' values. TryGetGoalValueFromMilestones interpolates these values between neighbouring points.
    ''' </summary>
    <System.Serializable()> _
    <System.Xml.Serialization.XmlTypeAttribute(Namespace:="bb_dorvetec_kpi")> _
    <System.Xml.Serialization.XmlRootAttribute(ElementName:="KpiInstanceMilestone", [Namespace]:="bb_dorvetec_kpi")> _
    Public Class KpiInstanceMilestone
        Private _asOfDate As Date
        Private _value As Decimal
        Private _upwardLowValue As Decimal
        Private _upwardMidValue As Decimal
        Private _downwardMidValue As Decimal
        Private _downwardHighValue As Decimal


        <Xml.Serialization.XmlAttribute()> _
        Public Property AsOfDate() As Date
            Get
                AsOfDate = _asOfDate
            End Get
            Set(ByVal value As Date)
                _asOfDate = value
            End Set
        End Property

        <Xml.Serialization.XmlAttribute()> _
        Public Property Value() As Decimal
            Get
                Value = _value
            End Get
            Set(ByVal value As Decimal)
                _value = value
            End Set
        End Property

        <Xml.Serialization.XmlAttributeAttribute()> _
        <ComponentModel.DefaultValue(GetType(Decimal), "0")> _
        Public Property UpwardLowValue() As Decimal
            Get
                Return Me._upwardLowValue
            End Get
            Set(ByVal value As Decimal)
                Me._upwardLowValue = value
            End Set
        End Property

        <Xml.Serialization.XmlAttributeAttribute()> _
        <ComponentModel.DefaultValue(GetType(Decimal), "0")> _
        Public Property UpwardMidValue() As Decimal
            Get
                Return Me._upwardMidValue
            End Get
            Set(ByVal value As Decimal)
                Me._upwardMidValue = value
            End Set
        End Property

        <Xml.Serialization.XmlAttributeAttribute()> _
        <ComponentModel.DefaultValue(GetType(Decimal), "0")> _
       Public Property DownwardMidValue() As Decimal
            Get
                Return Me._downwardMidValue
            End Get
            Set(ByVal value As Decimal)
                Me._downwardMidValue = value
            End Set
        End Property

        <Xml.Serialization.XmlAttributeAttribute()> _
        <ComponentModel.DefaultValue(GetType(Decimal), "0")> _
        Public Property DownwardHighValue() As Decimal
            Get
                Return Me._downwardHighValue
            End Get
            Set(ByVal value As Decimal)
                Me._downwardHighValue = value
            End Set
        End Property

        Public Sub New()

        End Sub

        ''' <summary>
        ''' Leaves all four thresholds at zero.
        ''' </summary>
        Public Sub New(ByVal asOfDate As Date, ByVal value As Decimal)
            _asOfDate = asOfDate
            _value = value
        End Sub

        Public Sub New(ByVal asOfDate As Date, ByVal value As Decimal, ByVal upwardLowValue As Decimal, ByVal upwardMidValue As Decimal, _
           ByVal downwardMidValue As Decimal, ByVal downwardHighValue As Decimal)
            _asOfDate = asOfDate
            _value = value
            _upwardLowValue = upwardLowValue
            _upwardMidValue = upwardMidValue
            _downwardMidValue = downwardMidValue
            _downwardHighValue = downwardHighValue
        End Sub


        ''' <summary>
        ''' Compares date and value only and ignores the thresholds. Both operands are dereferenced
        ''' directly, so neither may be Nothing.
        ''' </summary>
        Public Shared Operator =(ByVal m1 As KpiInstanceMilestone, ByVal m2 As KpiInstanceMilestone) As Boolean
            Return m1.AsOfDate = m2.AsOfDate AndAlso m1.Value = m2.Value
        End Operator

        Public Shared Operator <>(ByVal m1 As KpiInstanceMilestone, ByVal m2 As KpiInstanceMilestone) As Boolean
            Return Not (m1 = m2)
        End Operator

        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            ' Returns False for Nothing or for another type before the operator is reached.
            If Not (TypeOf obj Is KpiInstanceMilestone) Then Return False
            Return Me = DirectCast(obj, KpiInstanceMilestone)
        End Function

        Public Overrides Function GetHashCode() As Integer
            ' Hashes the same two fields that the = operator compares, so equal milestones hash
            ' alike.
            Return _asOfDate.GetHashCode() Xor _value.GetHashCode()
        End Function

        ''' <summary>Duplicates the date and value of this object.</summary>
        ''' <returns></returns>
        Public Function Clone() As KpiInstanceMilestone
            Return New KpiInstanceMilestone(_asOfDate, _value)
        End Function

        ''' <summary>
        ''' This method given as of DateTime value, attempts to create 
        ''' simple linear curve based on values of adjacent milestones.
        ''' Assumption in this version is that milestones will not change 
        ''' to allow us to fit a nice, simple, continuous function.
        ''' </summary>
        ''' <param name="milestones"></param>
        ''' <param name="asOfDate"></param>
        ''' <param name="goalAimType"></param>
        ''' <param name="goalValue"></param>
        ''' <returns></returns>
        Public Shared Function TryGetGoalValueFromMilestones(ByVal milestones As IList(Of KpiInstanceMilestone), _
                                                             ByVal asOfDate As Date, _
                                                             ByVal goalAimType As KpiGoalAimType, _
                                                             ByRef goalValue As Decimal, _
                                                             ByRef yellowTarget As Decimal, _
                                                             ByRef greenTarget As Decimal) As Boolean
            ' Milestones must be ordered by ascending date, because each pass compares the day
            ' only against the current milestone and the one after it. The output arguments are
            ' written only when True is returned, and an empty list skips the loop and returns
            ' False.
            Dim milestoneCount As Integer = milestones.Count
            Dim nextMilestone As KpiInstanceMilestone
            Dim curMilestone As KpiInstanceMilestone
            Dim nextYellowValue As Decimal
            Dim nextGreenValue As Decimal
            Dim localGoalValue As Decimal
            Dim localGreenTarget As Decimal
            Dim localYellowTarget As Decimal
            Dim curYellowValue As Decimal
            Dim curGreenValue As Decimal

            ' The loop is 1-based: index - 1 is the current milestone and index is the next one,
            ' and the last milestone is paired with itself.
            For index As Integer = 1 To milestoneCount
                curMilestone = milestones(index - 1)
                If index < milestones.Count Then
                    nextMilestone = milestones(index)
                Else
                    nextMilestone = curMilestone
                End If

                ' Aiming High follows the upward low and mid values and aiming Low follows the
                ' downward high and mid values, mirroring GetYellowTarget and GetGreenTarget.
                Select Case goalAimType
                    Case KpiGoalAimType.High
                        curYellowValue = curMilestone.UpwardLowValue
                        curGreenValue = curMilestone.UpwardMidValue
                        nextYellowValue = nextMilestone.UpwardLowValue
                        nextGreenValue = nextMilestone.UpwardMidValue
                    Case KpiGoalAimType.Low
                        curYellowValue = curMilestone.DownwardHighValue
                        curGreenValue = curMilestone.DownwardMidValue
                        nextYellowValue = nextMilestone.DownwardHighValue
                        nextGreenValue = nextMilestone.DownwardMidValue
                End Select
                Dim successfulCalculation As Boolean = False

                ' Every comparison uses .Date, so the time of day is ignored on both sides.
                If asOfDate.Date >= curMilestone.AsOfDate.Date Then
                    ' Interpolation case: the day falls on or after the current milestone and
                    ' strictly before the next one. With the current milestone at day 0 with value
                    ' 100 and the next at day 10 with value 200, day 5 gives a fraction of 0.5 and
                    ' a goal of 150. The yellow and green targets are blended the same way.
                    If asOfDate.Date < nextMilestone.AsOfDate.Date Then
                        'calculate the value based on a linear growth
                        Dim difference As TimeSpan
                        Dim asOfDifference As TimeSpan
                        Dim percentOfDifference As Decimal
                        difference = nextMilestone.AsOfDate.Date - curMilestone.AsOfDate.Date
                        asOfDifference = asOfDate.Date - curMilestone.AsOfDate.Date
                        ' The span cannot be zero here, because the current date is at most the
                        ' day and the day is strictly before the next date.
                        percentOfDifference = CDec(asOfDifference.Ticks) / CDec(difference.Ticks)
                        localGoalValue = ((nextMilestone.Value - curMilestone.Value) * percentOfDifference) + curMilestone.Value
                        localYellowTarget = ((nextYellowValue - curYellowValue) * percentOfDifference) + curYellowValue
                        localGreenTarget = ((nextGreenValue - curGreenValue) * percentOfDifference) + curGreenValue
                        successfulCalculation = True
                    End If
                End If

                If Not successfulCalculation Then
                    ' The day falls before the current milestone. With sorted input this happens
                    ' only on the first pass, so a day before all milestones takes the first
                    ' milestone's values. With a single milestone this branch is skipped.
                    If asOfDate.Date < curMilestone.AsOfDate.Date AndAlso milestoneCount > 1 Then
                        'given date is less then the current node, but cannot go more then 1 node back in time
                        localGoalValue = curMilestone.Value
                        localYellowTarget = curYellowValue
                        localGreenTarget = curGreenValue
                        successfulCalculation = True
                    Else
                        ' A day exactly on the next milestone's date, or on the last milestone's
                        ' date when next is the current one, takes that milestone's values.
                        If asOfDate.Date = nextMilestone.AsOfDate.Date Then
                            'given date is the default/last node
                            localGoalValue = nextMilestone.Value
                            localYellowTarget = nextYellowValue
                            localGreenTarget = nextGreenValue
                            successfulCalculation = True
                        End If
                    End If
                End If

                If successfulCalculation Then
                    goalValue = localGoalValue
                    yellowTarget = localYellowTarget
                    greenTarget = localGreenTarget
                    Return True
                End If
            Next

            ' Reached for an empty list, for a day after the last milestone, or, with a single
            ' milestone, for any day other than its date.
            Return False
        End Function


    End Class

End Namespace
