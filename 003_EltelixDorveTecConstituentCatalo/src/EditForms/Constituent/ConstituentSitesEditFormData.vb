' Maps a SITEREQUIRED flag and a SITES collection of ID/SITEID rows between a DataFormItem and
' typed members, for the form that ConstituentSitesEditForm identifies. Loading funnels through
' SetValues, which reads the flag and turns each nested item into a SITES_DATAITEM through that
' row's SetValues. ToDataFormItem calls BuildDataFormItemForSave, which asks each row for its own
' item, and row order is kept in both directions. SITEREQUIRED is loaded but not written back on
' save.
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Server

Namespace EditForms.Constituent

  <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class ConstituentSitesEditFormData
    Inherits Eltelix.DorveTec.WebAPI.EditFormData

    Public Sub New()
      MyBase.New(CType(Nothing, String))
    End Sub

    ''' <summary>
    ''' request must be non-null. A Nothing reply or reply item leaves SITEREQUIRED Nothing and
    ''' SITES unset.
    ''' </summary>
    Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
      MyBase.New(request.RecordID)
      If ((Not (reply) Is Nothing) AndAlso (Not (reply.DataFormItem) Is Nothing)) Then
        SetValues(reply.DataFormItem)
      End If
    End Sub

    Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      If ((Not (dfi) Is Nothing)) Then
        SetValues(dfi)
      End If
    End Sub

    Public Sub New(ByVal dataFormItemXml As String)
      MyBase.New
      Me.SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

    Private _SITEREQUIRED As System.Nullable(Of Boolean)

    Public Property SITEREQUIRED() As System.Nullable(Of Boolean)
      Get
        Return Me._SITEREQUIRED
      End Get
      Set
        Me._SITEREQUIRED = value
      End Set
    End Property

    Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
      Get
        Return ConstituentSitesEditForm.SpecId
      End Get
    End Property

    Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
      Return Me.BuildDataFormItemForSave
    End Function

    Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      Dim dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
      Dim ovl As Object = Nothing
      dffv = Nothing
      Dim bval1 As Boolean = False
      ' Assigned only when the lookup succeeds, so a missing flag stays Nothing rather than False.
      If dfi.TryGetValueForPropertyAssignment("SITEREQUIRED", bval1) Then
        Me.SITEREQUIRED = bval1
      End If
      ovl = Nothing
      dffv = Nothing
      ' A missing, null or DBNull SITES value leaves Me.SITES untouched. Rows from an earlier load
      ' therefore survive a later load that lacks SITES.
      If dfi.TryGetValue("SITES", dffv) Then
        If dffv IsNot Nothing Then
          ovl = dffv.Value
          If ovl IsNot Nothing AndAlso ovl IsNot DBNull.Value Then
            ' Late-bound access to Items on an Object; a value without that member throws
            ' MissingMemberException at run time.
            ovl = ovl.Items
            If ovl IsNot Nothing Then
              Dim lst1 As New List(Of EditForms.Constituent.ConstituentSitesEditFormData.SITES_DATAITEM)
              Dim edfi1 As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
              Dim ed1 As EditForms.Constituent.ConstituentSitesEditFormData.SITES_DATAITEM
              ' Two nested items give a two-element SITES array in the same order. An empty Items
              ' collection gives an empty array rather than Nothing.
              For Each edfi1 In CType(ovl, IEnumerable)
                ed1 = New EditForms.Constituent.ConstituentSitesEditFormData.SITES_DATAITEM
                ed1.SetValues(edfi1)
                lst1.Add(ed1)
              Next
              ovl = lst1.ToArray
              Me.SITES = CType(ovl, EditForms.Constituent.ConstituentSitesEditFormData.SITES_DATAITEM())
            End If
          End If
        End If
      End If
    End Sub

    ''' <summary>
    ''' Only SITES is written; SITEREQUIRED is not included in the saved item.
    ''' </summary>
    Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
      Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
      Dim ovl As Object = Nothing
      ovl = Me.SITES
      ' Nothing and an empty array are sent differently: Nothing reaches SetValueIfNotNull as
      ' Nothing, while an empty array arrives as an empty item array.
      If ovl IsNot Nothing AndAlso ovl IsNot DBNull.Value Then
        Dim lst1 As New List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        Dim ed1 As EditForms.Constituent.ConstituentSitesEditFormData.SITES_DATAITEM
        Dim edfi1 As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
        For Each ed1 In CType(ovl, IEnumerable)
          edfi1 = ed1.BuildDataFormItemForSave
          lst1.Add(edfi1)
        Next
        ovl = lst1.ToArray
      End If
      dfi.SetValueIfNotNull("SITES", ovl)
      Return dfi
    End Function

    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      Me.SetValues(dataFormItem)
    End Sub

    ''' <summary>
    ''' A public field, so callers can replace the whole array. A Nothing element throws when
    ''' saving, because each element's BuildDataFormItemForSave is called.
    ''' </summary>
    Public SITES() As EditForms.Constituent.ConstituentSitesEditFormData.SITES_DATAITEM

    Public NotInheritable Class SITES_DATAITEM

      Private _ID As System.Nullable(Of System.Guid)

      Public Property ID() As System.Nullable(Of System.Guid)
        Get
          Return Me._ID
        End Get
        Set
          Me._ID = value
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

      ''' <summary>
      ''' Each Guid is set only on a successful lookup, so a row lacking SITEID keeps SITEID as
      ''' Nothing.
      ''' </summary>
      Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        Dim dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
        Dim ovl As Object = Nothing
        dffv = Nothing
        Dim gval1 As System.Guid = System.Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("ID", gval1) Then
          Me.ID = gval1
        End If
        gval1 = System.Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("SITEID", gval1) Then
          Me.SITEID = gval1
        End If
      End Sub

      ''' <summary>
      ''' Uses the same two keys that SetValues reads. A Nothing property boxes to Nothing when
      ''' assigned to ovl.
      ''' </summary>
      Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
        Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
        Dim ovl As Object = Nothing
        ovl = Me.ID
        dfi.SetValueIfNotNull("ID", ovl)
        ovl = Me.SITEID
        dfi.SetValueIfNotNull("SITEID", ovl)
        Return dfi
      End Function
    End Class
  End Class
End Namespace
