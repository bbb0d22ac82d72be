' Holds the FORMATS collection of a form and converts it to and from the DataFormItem wire shape;
' DataFormInstanceID reads the form's spec ID from ConstituentNameFormatsEditForm.SpecId. Loading
' runs through a constructor or SetValuesFromDataFormItem into SetValues. SetValues turns each
' nested DataFormItem into a FORMATS_DATAITEM by calling that row's own SetValues. Saving goes the
' other way: ToDataFormItem calls BuildDataFormItemForSave, which asks each row for its
' BuildDataFormItemForSave and packs the results under the FORMATS key. Both directions keep row
' order, so row n of the array is row n of the item.
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Server

Namespace EditForms.Constituent

  <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
  Public NotInheritable Class ConstituentNameFormatsEditFormData
    Inherits Eltelix.DorveTec.WebAPI.EditFormData

    ''' <summary>
    ''' Passes a Nothing record ID, so the instance starts with no record and no FORMATS array. The
    ''' String cast on Nothing selects the base constructor overload that takes a record ID.
    ''' </summary>
    Public Sub New()
      MyBase.New(CType(Nothing, String))
    End Sub

    ''' <summary>
    ''' request must not be Nothing, because its RecordID is read before anything is checked. A
    ''' Nothing reply or reply item leaves every field at its default instead of throwing.
    ''' </summary>
    Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
      MyBase.New(request.RecordID)
      If ((Not (reply) Is Nothing) AndAlso (Not (reply.DataFormItem) Is Nothing)) Then
        SetValues(reply.DataFormItem)
      End If
    End Sub

    ''' <summary>
    ''' With no explicit MyBase call, the base class's parameterless constructor runs first. A
    ''' Nothing item is ignored, which gives an empty instance.
    ''' </summary>
    Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      If ((Not (dfi) Is Nothing)) Then
        SetValues(dfi)
      End If
    End Sub

    ''' <summary>
    ''' The XML string goes to the inherited string overload of SetValuesFromDataFormItem. This
    ''' class only overrides the DataFormItem overload, which forwards to SetValues.
    ''' </summary>
    Public Sub New(ByVal dataFormItemXml As String)
      MyBase.New
      Me.SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

    ''' <summary>
    ''' Reads ConstituentNameFormatsEditForm.SpecId rather than holding its own copy, so this value
    ''' and the form's spec ID cannot drift apart.
    ''' </summary>
    Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
      Get
        Return ConstituentNameFormatsEditForm.SpecId
      End Get
    End Property

    Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
      Return Me.BuildDataFormItemForSave
    End Function

    Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      Dim dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
      Dim ovl As Object = Nothing
      dffv = Nothing
      ovl = Nothing
      dffv = Nothing
      ' If FORMATS is absent, null or DBNull, Me.FORMATS is left as it was rather than cleared.
      ' Calling SetValues a second time can therefore keep rows from an earlier load.
      If dfi.TryGetValue("FORMATS", dffv) Then
        If dffv IsNot Nothing Then
          ovl = dffv.Value
          If ovl IsNot Nothing AndAlso ovl IsNot DBNull.Value Then
            ' Items is reached by late binding on an Object. A value without an Items member fails
            ' at run time with a MissingMemberException.
            ovl = ovl.Items
            If ovl IsNot Nothing Then
              Dim lst1 As New List(Of EditForms.Constituent.ConstituentNameFormatsEditFormData.FORMATS_DATAITEM)
              Dim edfi1 As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
              Dim ed1 As EditForms.Constituent.ConstituentNameFormatsEditFormData.FORMATS_DATAITEM
              ' Each nested item becomes a fresh FORMATS_DATAITEM in reply order. A reply with
              ' three rows gives an array of length three, and an empty Items collection gives an
              ' empty array, not Nothing.
              For Each edfi1 In CType(ovl, IEnumerable)
                ed1 = New EditForms.Constituent.ConstituentNameFormatsEditFormData.FORMATS_DATAITEM
                ed1.SetValues(edfi1)
                lst1.Add(ed1)
              Next
              ovl = lst1.ToArray
              Me.FORMATS = CType(ovl, EditForms.Constituent.ConstituentNameFormatsEditFormData.FORMATS_DATAITEM())
            End If
          End If
        End If
      End If
    End Sub

    Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
      Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
      Dim ovl As Object = Nothing
      ovl = Me.FORMATS
      ' An empty FORMATS array yields an empty item array. When FORMATS is Nothing, ovl stays
      ' Nothing and that Nothing is what SetValueIfNotNull receives, so the two cases reach the
      ' save item differently.
      If ovl IsNot Nothing AndAlso ovl IsNot DBNull.Value Then
        Dim lst1 As New List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        Dim ed1 As EditForms.Constituent.ConstituentNameFormatsEditFormData.FORMATS_DATAITEM
        Dim edfi1 As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
        ' Each row builds its own DataFormItem, so the saved array has the same length and order
        ' as FORMATS. A Nothing element in the array throws a NullReferenceException on the member
        ' call.
        For Each ed1 In CType(ovl, IEnumerable)
          edfi1 = ed1.BuildDataFormItemForSave
          lst1.Add(edfi1)
        Next
        ovl = lst1.ToArray
      End If
      dfi.SetValueIfNotNull("FORMATS", ovl)
      Return dfi
    End Function

    ''' <summary>
    ''' Routes the base class's DataFormItem entry point into SetValues, so every load path shares
    ''' the same parsing.
    ''' </summary>
    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      Me.SetValues(dataFormItem)
    End Sub

    ''' <summary>
    ''' Stays Nothing until a load finds a FORMATS value. As a public field it can be replaced or
    ''' resized directly, and the next ToDataFormItem uses whatever it holds then.
    ''' </summary>
    Public FORMATS() As EditForms.Constituent.ConstituentNameFormatsEditFormData.FORMATS_DATAITEM

    ''' <summary>
    ''' One row of the FORMATS collection. Every property is nullable or a reference type, so a
    ''' field missing from the row stays Nothing instead of taking a default.
    ''' </summary>
    Public NotInheritable Class FORMATS_DATAITEM

      Private _ID As System.Nullable(Of System.Guid)

      Public Property ID() As System.Nullable(Of System.Guid)
        Get
          Return Me._ID
        End Get
        Set
          Me._ID = value
        End Set
      End Property

      Private _NAMEFORMATFUNCTIONID As String

      Public Property NAMEFORMATFUNCTIONID() As String
        Get
          Return Me._NAMEFORMATFUNCTIONID
        End Get
        Set
          Me._NAMEFORMATFUNCTIONID = value
        End Set
      End Property

      Private _NAMEFORMATTYPECODEID As System.Nullable(Of System.Guid)

      Public Property NAMEFORMATTYPECODEID() As System.Nullable(Of System.Guid)
        Get
          Return Me._NAMEFORMATTYPECODEID
        End Get
        Set
          Me._NAMEFORMATTYPECODEID = value
        End Set
      End Property

      Private _PRIMARYADDRESSEE As System.Nullable(Of Boolean)

      Public Property PRIMARYADDRESSEE() As System.Nullable(Of Boolean)
        Get
          Return Me._PRIMARYADDRESSEE
        End Get
        Set
          Me._PRIMARYADDRESSEE = value
        End Set
      End Property

      Private _PRIMARYSALUTATION As System.Nullable(Of Boolean)

      Public Property PRIMARYSALUTATION() As System.Nullable(Of Boolean)
        Get
          Return Me._PRIMARYSALUTATION
        End Get
        Set
          Me._PRIMARYSALUTATION = value
        End Set
      End Property

      Private _SEQUENCE As System.Nullable(Of Integer)

      Public Property SEQUENCE() As System.Nullable(Of Integer)
        Get
          Return Me._SEQUENCE
        End Get
        Set
          Me._SEQUENCE = value
        End Set
      End Property

      Private _SITEID As System.Nullable(Of System.Guid)

      Public Property SITEID() As System.Nullable(Of System.Guid)
        Get
          Return Me._SITEID
        End Get
        Set
          Me._SITEID = value
        End Set
      End Property

      Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        Dim dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
        Dim ovl As Object = Nothing
        dffv = Nothing
        Dim gval1 As System.Guid = System.Guid.Empty
        ' ID is assigned only when the lookup succeeds, so a missing ID stays Nothing instead of
        ' taking the value gval1 was primed with.
        If dfi.TryGetValueForPropertyAssignment("ID", gval1) Then
          Me.ID = gval1
        End If
        ovl = Nothing
        dffv = Nothing
        If dfi.TryGetValue("NAMEFORMATFUNCTIONID", dffv) Then
          If dffv IsNot Nothing Then
            ovl = dffv.Value
            If ovl IsNot Nothing AndAlso ovl IsNot DBNull.Value Then
              ' Both branches convert with CType to String, so a value that is not a string is
              ' converted by VB's rules rather than rejected.
              If TypeOf (ovl) Is String Then
                Me.NAMEFORMATFUNCTIONID = CType(ovl, String)
              Else
                Me.NAMEFORMATFUNCTIONID = CType(ovl, String)
              End If
            End If
          End If
        End If
        gval1 = System.Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("NAMEFORMATTYPECODEID", gval1) Then
          Me.NAMEFORMATTYPECODEID = gval1
        End If
        Dim bval1 As Boolean = False
        ' The two Boolean flags reuse bval1. Each is set only on a successful lookup, so an absent
        ' flag stays Nothing rather than False.
        If dfi.TryGetValueForPropertyAssignment("PRIMARYADDRESSEE", bval1) Then
          Me.PRIMARYADDRESSEE = bval1
        End If
        bval1 = False
        If dfi.TryGetValueForPropertyAssignment("PRIMARYSALUTATION", bval1) Then
          Me.PRIMARYSALUTATION = bval1
        End If
        ovl = Nothing
        dffv = Nothing
        If dfi.TryGetValue("SEQUENCE", dffv) Then
          If dffv IsNot Nothing Then
            ovl = dffv.Value
            If ovl IsNot Nothing AndAlso ovl IsNot DBNull.Value Then
              ' A string value is first parsed by DataListUtility.DataListStringValueToInt and
              ' then converted to Nullable(Of Integer); any other value is cast directly.
              If TypeOf (ovl) Is String Then
                Me.SEQUENCE = CType(DataListUtility.DataListStringValueToInt(CType(ovl, String)), System.Nullable(Of Integer))
              Else
                Me.SEQUENCE = CType(ovl, System.Nullable(Of Integer))
              End If
            End If
          End If
        End If
        gval1 = System.Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("SITEID", gval1) Then
          Me.SITEID = gval1
        End If
      End Sub

      ''' <summary>
      ''' Writes all seven properties under the same keys that SetValues reads.
      ''' </summary>
      Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
        Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
        Dim ovl As Object = Nothing
        ' Assigning a Nullable to Object boxes its value, or gives Nothing when it has none, so an
        ' unset property reaches SetValueIfNotNull as Nothing.
        ovl = Me.ID
        dfi.SetValueIfNotNull("ID", ovl)
        ovl = Me.NAMEFORMATFUNCTIONID
        dfi.SetValueIfNotNull("NAMEFORMATFUNCTIONID", ovl)
        ovl = Me.NAMEFORMATTYPECODEID
        dfi.SetValueIfNotNull("NAMEFORMATTYPECODEID", ovl)
        ovl = Me.PRIMARYADDRESSEE
        dfi.SetValueIfNotNull("PRIMARYADDRESSEE", ovl)
        ovl = Me.PRIMARYSALUTATION
        dfi.SetValueIfNotNull("PRIMARYSALUTATION", ovl)
        ovl = Me.SEQUENCE
        dfi.SetValueIfNotNull("SEQUENCE", ovl)
        ovl = Me.SITEID
        dfi.SetValueIfNotNull("SITEID", ovl)
        Return dfi
      End Function
    End Class
  End Class
End Namespace
