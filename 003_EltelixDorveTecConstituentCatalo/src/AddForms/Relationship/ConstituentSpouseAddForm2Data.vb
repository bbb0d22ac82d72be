' Holds the field values of a spouse-relationship add form and moves them to and from the
' DataFormItem the web service exchanges. A load reply, a DataFormItem or an XML string can seed
' an instance, and each path ends up in SetValues, which copies only the fields the item actually
' carries. ToDataFormItem goes the other way through BuildDataFormItemForSave, which writes back a
' subset of the properties. The name, household and constituent-type fields are read in but never
' put into the save item. DataFormInstanceID ties the data to the spec ID of
' ConstituentSpouseAddForm2.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace AddForms.Relationship

  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class ConstituentSpouseAddForm2Data
    Inherits AddFormData

    Private _CONSTITUENTNAME As String
    Private _RECIPROCALCONSTITUENTID As Nullable(Of Guid)
    Private _RECIPROCALTYPECODEID As Nullable(Of Guid)
    Private _RELATIONSHIPTYPECODEID As Nullable(Of Guid)
    Private _STARTDATE As Nullable(Of Date)
    ''' <summary>
    ''' The Boolean flags start as False rather than Nothing, so they hold a value even when the
    ''' load item lacks the field.
    ''' </summary>
    Private _PRIMARYSOFTCREDITRELATIONSHIPEXISTS As Nullable(Of Boolean) = False
    ''' <summary>
    ''' This is a non-nullable Decimal, so it is never Nothing. SetValues replaces it only when a
    ''' non-null value arrives; otherwise it stays at 100. Because it always has a value, the save
    ''' item always includes it.
    ''' </summary>
    Private _PRIMARYSOFTCREDITMATCHFACTOR As Decimal = 100
    Private _RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As Nullable(Of Boolean) = False
    Private _RECIPROCALSOFTCREDITMATCHFACTOR As Decimal = 100
    Private _CONSTITUENTHOUSEHOLDNAME As String
    Private _CONSTITUENTHOUSEHOLDID As Nullable(Of Guid)
    Private _SKIP_ADDING_SECURITYGROUPS As Nullable(Of Boolean) = False
    Private _SKIP_ADDING_SITES As Nullable(Of Boolean) = False
    Private _CONSTITUENTTYPE As Nullable(Of Integer)
    Private _UPDATERELATIONSHIPID As Nullable(Of Guid)

    Public Sub New()
    End Sub

    ''' <summary>
    ''' A null reply, or a reply without a DataFormItem, leaves every field at its declared default.
    ''' </summary>
    Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)

      If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
        SetValues(reply.DataFormItem)
      End If

    End Sub

    Public Sub New(ByVal dfi As DataFormItem)
      SetValues(dfi)
    End Sub

    ''' <summary>
    ''' The XML is handed to the base class instead of being parsed here.
    ''' </summary>
    Public Sub New(ByVal dataFormItemXml As String)
      MyBase.SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

    Public Property CONSTITUENTNAME As String
      Get
        Return _CONSTITUENTNAME
      End Get
      Set(ByVal value As String)
        _CONSTITUENTNAME = value
      End Set
    End Property

    Public Property RECIPROCALCONSTITUENTID As Nullable(Of Guid)
      Get
        Return _RECIPROCALCONSTITUENTID
      End Get
      Set(ByVal value As Nullable(Of Guid))
        _RECIPROCALCONSTITUENTID = value
      End Set
    End Property

    Public Property RECIPROCALTYPECODEID As Nullable(Of Guid)
      Get
        Return _RECIPROCALTYPECODEID
      End Get
      Set(ByVal value As Nullable(Of Guid))
        _RECIPROCALTYPECODEID = value
      End Set
    End Property

    Public Property RELATIONSHIPTYPECODEID As Nullable(Of Guid)
      Get
        Return _RELATIONSHIPTYPECODEID
      End Get
      Set(ByVal value As Nullable(Of Guid))
        _RELATIONSHIPTYPECODEID = value
      End Set
    End Property

    Public Property STARTDATE As Nullable(Of Date)
      Get
        Return _STARTDATE
      End Get
      Set(ByVal value As Nullable(Of Date))
        _STARTDATE = value
      End Set
    End Property

    Public Property PRIMARYSOFTCREDITRELATIONSHIPEXISTS As Nullable(Of Boolean)
      Get
        Return _PRIMARYSOFTCREDITRELATIONSHIPEXISTS
      End Get
      Set(ByVal value As Nullable(Of Boolean))
        _PRIMARYSOFTCREDITRELATIONSHIPEXISTS = value
      End Set
    End Property

    Public Property PRIMARYSOFTCREDITMATCHFACTOR As Decimal
      Get
        Return _PRIMARYSOFTCREDITMATCHFACTOR
      End Get
      Set(ByVal value As Decimal)
        _PRIMARYSOFTCREDITMATCHFACTOR = value
      End Set
    End Property

    Public Property RECIPROCALSOFTCREDITRELATIONSHIPEXISTS As Nullable(Of Boolean)
      Get
        Return _RECIPROCALSOFTCREDITRELATIONSHIPEXISTS
      End Get
      Set(ByVal value As Nullable(Of Boolean))
        _RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = value
      End Set
    End Property

    Public Property RECIPROCALSOFTCREDITMATCHFACTOR As Decimal
      Get
        Return _RECIPROCALSOFTCREDITMATCHFACTOR
      End Get
      Set(ByVal value As Decimal)
        _RECIPROCALSOFTCREDITMATCHFACTOR = value
      End Set
    End Property

    Public Property CONSTITUENTHOUSEHOLDNAME As String
      Get
        Return _CONSTITUENTHOUSEHOLDNAME
      End Get
      Set(ByVal value As String)
        _CONSTITUENTHOUSEHOLDNAME = value
      End Set
    End Property

    Public Property CONSTITUENTHOUSEHOLDID As Nullable(Of Guid)
      Get
        Return _CONSTITUENTHOUSEHOLDID
      End Get
      Set(ByVal value As Nullable(Of Guid))
        _CONSTITUENTHOUSEHOLDID = value
      End Set
    End Property

    Public Property SKIP_ADDING_SECURITYGROUPS As Nullable(Of Boolean)
      Get
        Return _SKIP_ADDING_SECURITYGROUPS
      End Get
      Set(ByVal value As Nullable(Of Boolean))
        _SKIP_ADDING_SECURITYGROUPS = value
      End Set
    End Property

    Public Property SKIP_ADDING_SITES As Nullable(Of Boolean)
      Get
        Return _SKIP_ADDING_SITES
      End Get
      Set(ByVal value As Nullable(Of Boolean))
        _SKIP_ADDING_SITES = value
      End Set
    End Property

    Public Property CONSTITUENTTYPE As Nullable(Of Integer)
      Get
        Return _CONSTITUENTTYPE
      End Get
      Set(ByVal value As Nullable(Of Integer))
        _CONSTITUENTTYPE = value
      End Set
    End Property

    Public Property UPDATERELATIONSHIPID As Nullable(Of Guid)
      Get
        Return _UPDATERELATIONSHIPID
      End Get
      Set(ByVal value As Nullable(Of Guid))
        _UPDATERELATIONSHIPID = value
      End Set
    End Property

    ''' <summary>
    ''' The spec ID is taken from the matching form class, so both refer to the same form
    ''' definition.
    ''' </summary>
    Public Overrides ReadOnly Property DataFormInstanceID As System.Guid
      Get
        Return ConstituentSpouseAddForm2.SpecId
      End Get
    End Property

    ''' <summary>
    ''' Each call builds a new item, so changing the returned item does not alter this object.
    ''' </summary>
    Public Overrides Function ToDataFormItem() As DataFormItem
      Return BuildDataFormItemForSave()
    End Function

    Friend Sub SetValues(ByVal dfi As DataFormItem)
      ' With no item, the method returns early and the current values stay as they are.
      If dfi Is Nothing Then Return

      Dim oobj As Object = Nothing
      Dim dffv As DataFormFieldValue = Nothing
      Dim sobj As String
      Dim gobj As Guid

      ' Each lookup assigns its property only when the key is found, so any field missing from the
      ' item keeps its earlier value. The scratch variable is reset before every lookup.
      sobj = Nothing
      If dfi.TryGetValueForPropertyAssignment("CONSTITUENTNAME", sobj) Then
        CONSTITUENTNAME = sobj
      End If
      gobj = Nothing
      ' gobj is a plain Guid, so a found field always yields a Nullable(Of Guid) that has a value;
      ' this path can never set the property to Nothing.
      If dfi.TryGetValueForPropertyAssignment("RECIPROCALCONSTITUENTID", gobj) Then
        RECIPROCALCONSTITUENTID = gobj
      End If
      gobj = Nothing
      If dfi.TryGetValueForPropertyAssignment("RECIPROCALTYPECODEID", gobj) Then
        RECIPROCALTYPECODEID = gobj
      End If
      gobj = Nothing
      If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPTYPECODEID", gobj) Then
        RELATIONSHIPTYPECODEID = gobj
      End If
      ' Unlike the Guid and Boolean scratch variables, this one is nullable, so the date can come
      ' through without a value.
      Dim dt As Nullable(Of Date)
      dt = Nothing
      If dfi.TryGetValueForPropertyAssignment("STARTDATE", dt) Then
        STARTDATE = dt
      End If
      Dim ybool As Boolean
      ybool = False
      If dfi.TryGetValueForPropertyAssignment("PRIMARYSOFTCREDITRELATIONSHIPEXISTS", ybool) Then
        PRIMARYSOFTCREDITRELATIONSHIPEXISTS = ybool
      End If
      oobj = Nothing
      dffv = Nothing
      ' The match factor is read by hand. A string value goes through DataListStringValueToDec,
      ' and any other value goes through CDec; for example, a boxed Integer 75 becomes 75D.
      ' Nothing or DBNull skips the assignment, which keeps 100.
      If dfi.TryGetValue("PRIMARYSOFTCREDITMATCHFACTOR", dffv) Then
        If dffv IsNot Nothing Then
          oobj = dffv.Value
          If oobj IsNot Nothing AndAlso Not oobj Is System.DBNull.Value Then
            If TypeOf oobj Is String Then
              PRIMARYSOFTCREDITMATCHFACTOR = DataListUtility.DataListStringValueToDec(CStr(oobj))
            Else
              PRIMARYSOFTCREDITMATCHFACTOR = CDec(oobj)
            End If
          End If
        End If
      End If
      ybool = False
      If dfi.TryGetValueForPropertyAssignment("RECIPROCALSOFTCREDITRELATIONSHIPEXISTS", ybool) Then
        RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = ybool
      End If
      oobj = Nothing
      dffv = Nothing
      ' This follows the same rules as the primary match factor: string or other conversion, and
      ' the default stays on Nothing or DBNull.
      If dfi.TryGetValue("RECIPROCALSOFTCREDITMATCHFACTOR", dffv) Then
        If dffv IsNot Nothing Then
          oobj = dffv.Value
          If oobj IsNot Nothing AndAlso Not oobj Is System.DBNull.Value Then
            If TypeOf oobj Is String Then
              RECIPROCALSOFTCREDITMATCHFACTOR = DataListUtility.DataListStringValueToDec(CStr(oobj))
            Else
              RECIPROCALSOFTCREDITMATCHFACTOR = CDec(oobj)
            End If
          End If
        End If
      End If
      sobj = Nothing
      If dfi.TryGetValueForPropertyAssignment("CONSTITUENTHOUSEHOLDNAME", sobj) Then
        CONSTITUENTHOUSEHOLDNAME = sobj
      End If
      gobj = Nothing
      If dfi.TryGetValueForPropertyAssignment("CONSTITUENTHOUSEHOLDID", gobj) Then
        CONSTITUENTHOUSEHOLDID = gobj
      End If
      ybool = False
      If dfi.TryGetValueForPropertyAssignment("SKIP_ADDING_SECURITYGROUPS", ybool) Then
        SKIP_ADDING_SECURITYGROUPS = ybool
      End If
      ybool = False
      If dfi.TryGetValueForPropertyAssignment("SKIP_ADDING_SITES", ybool) Then
        SKIP_ADDING_SITES = ybool
      End If
      oobj = Nothing
      dffv = Nothing
      ' A string value goes through DataListStringValueToInt. Any other value is unboxed with
      ' DirectCast to Nullable(Of Integer), which accepts a boxed Integer but throws
      ' InvalidCastException for other boxed numeric types such as Short or Long.
      If dfi.TryGetValue("CONSTITUENTTYPE", dffv) Then
        If dffv IsNot Nothing Then
          oobj = dffv.Value
          If oobj IsNot Nothing AndAlso Not oobj Is System.DBNull.Value Then
            If TypeOf oobj Is String Then
              CONSTITUENTTYPE = DataListUtility.DataListStringValueToInt(CStr(oobj))
            Else
              CONSTITUENTTYPE = DirectCast(oobj, Nullable(Of Integer))
            End If
          End If
        End If
      End If
      gobj = Nothing
      If dfi.TryGetValueForPropertyAssignment("UPDATERELATIONSHIPID", gobj) Then
        UPDATERELATIONSHIPID = gobj
      End If
    End Sub

    ''' <summary>
    ''' Each property is boxed into obj before it is written. A Nullable with no value boxes to
    ''' Nothing, which lets SetValueIfNotNull leave that key out. CONSTITUENTNAME,
    ''' CONSTITUENTHOUSEHOLDNAME, CONSTITUENTHOUSEHOLDID and CONSTITUENTTYPE are not written.
    ''' </summary>
    Private Function BuildDataFormItemForSave() As DataFormItem
      Dim dfi As New DataFormItem()
      Dim obj As Object = Nothing
      obj = RECIPROCALCONSTITUENTID
      dfi.SetValueIfNotNull("RECIPROCALCONSTITUENTID", obj)
      obj = RECIPROCALTYPECODEID
      dfi.SetValueIfNotNull("RECIPROCALTYPECODEID", obj)
      obj = RELATIONSHIPTYPECODEID
      dfi.SetValueIfNotNull("RELATIONSHIPTYPECODEID", obj)
      obj = STARTDATE
      dfi.SetValueIfNotNull("STARTDATE", obj)
      obj = PRIMARYSOFTCREDITRELATIONSHIPEXISTS
      dfi.SetValueIfNotNull("PRIMARYSOFTCREDITRELATIONSHIPEXISTS", obj)
      obj = PRIMARYSOFTCREDITMATCHFACTOR
      dfi.SetValueIfNotNull("PRIMARYSOFTCREDITMATCHFACTOR", obj)
      obj = RECIPROCALSOFTCREDITRELATIONSHIPEXISTS
      dfi.SetValueIfNotNull("RECIPROCALSOFTCREDITRELATIONSHIPEXISTS", obj)
      obj = RECIPROCALSOFTCREDITMATCHFACTOR
      dfi.SetValueIfNotNull("RECIPROCALSOFTCREDITMATCHFACTOR", obj)
      obj = SKIP_ADDING_SECURITYGROUPS
      dfi.SetValueIfNotNull("SKIP_ADDING_SECURITYGROUPS", obj)
      obj = SKIP_ADDING_SITES
      dfi.SetValueIfNotNull("SKIP_ADDING_SITES", obj)
      obj = UPDATERELATIONSHIPID
      dfi.SetValueIfNotNull("UPDATERELATIONSHIPID", obj)
      Return dfi
    End Function

    ''' <summary>
    ''' Loading from an existing item uses the same field-by-field rules as the constructors.
    ''' </summary>
    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
      SetValues(dataFormItem)
    End Sub

  End Class
End Namespace
