' Carries CONSTITUENTLOOKUPID, INFOSOURCECODEID, REVENUEID and ORIGINCODE between a DataFormItem
' and typed properties, for the form whose spec ID ConstituentOriginEditForm holds. Every load
' path ends in SetValues, and ToDataFormItem builds the outgoing item through
' BuildDataFormItemForSave. Loading reads all four fields, but saving writes only INFOSOURCECODEID
' and REVENUEID. ConstituentOriginEditFormCodes maps ORIGINCODE members to the strings "User" and
' "Web Forms".
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.Server

Namespace EditForms.Constituent

  <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class ConstituentOriginEditFormData
    Inherits Eltelix.DorveTec.WebAPI.EditFormData

    Public Sub New()
      MyBase.New(CType(Nothing, String))
    End Sub

    ''' <summary>
    ''' request must be non-null because its RecordID is read first. A Nothing reply or reply item
    ''' leaves all properties at their defaults.
    ''' </summary>
    Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
      MyBase.New(request.RecordID)
      If ((Not (reply) Is Nothing) AndAlso (Not (reply.DataFormItem) Is Nothing)) Then
        Me.SetValues(reply.DataFormItem)
      End If
    End Sub

    Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      If ((Not (dfi) Is Nothing)) Then
        Me.SetValues(dfi)
      End If
    End Sub

    Public Sub New(ByVal dataFormItemXml As String)
      MyBase.New()
      Me.SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

    Private _CONSTITUENTLOOKUPID As String

    Public Property CONSTITUENTLOOKUPID() As String
      Get
        Return _CONSTITUENTLOOKUPID
      End Get
      Set(ByVal value As String)
        _CONSTITUENTLOOKUPID = value
      End Set
    End Property

    Private _INFOSOURCECODEID As System.Nullable(Of System.Guid)

    Public Property INFOSOURCECODEID() As System.Nullable(Of System.Guid)
      Get
        Return _INFOSOURCECODEID
      End Get
      Set(ByVal value As System.Nullable(Of System.Guid))
        _INFOSOURCECODEID = value
      End Set
    End Property

    Private _REVENUEID As System.Nullable(Of System.Guid)

    Public Property REVENUEID() As System.Nullable(Of System.Guid)
      Get
        Return _REVENUEID
      End Get
      Set(ByVal value As System.Nullable(Of System.Guid))
        _REVENUEID = value
      End Set
    End Property

    ''' <summary>
    ''' A plain enum, not nullable, so when no ORIGINCODE is loaded it stays 0, which is User.
    ''' </summary>
    Private _ORIGINCODE As ORIGINCODEVALUES

    Public Property ORIGINCODE() As ORIGINCODEVALUES
      Get
        Return _ORIGINCODE
      End Get
      Set(ByVal value As ORIGINCODEVALUES)
        _ORIGINCODE = value
      End Set
    End Property

    Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
      Get
        Return ConstituentOriginEditForm.SpecId
      End Get
    End Property

    Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
      Return Me.BuildDataFormItemForSave
    End Function

    Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      Dim dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
      Dim ovl As Object = Nothing
      dffv = Nothing
      Dim sval1 As String = Nothing
      sval1 = Nothing
      ' Each lookup assigns only on success. Missing keys leave the nullable Guids Nothing and
      ' CONSTITUENTLOOKUPID unchanged.
      If dfi.TryGetValueForPropertyAssignment("CONSTITUENTLOOKUPID", sval1) Then
        Me.CONSTITUENTLOOKUPID = sval1
      End If
      Dim gval1 As System.Guid = System.Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("INFOSOURCECODEID", gval1) Then
        Me.INFOSOURCECODEID = gval1
      End If
      gval1 = System.Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("REVENUEID", gval1) Then
        Me.REVENUEID = gval1
      End If
      ovl = Nothing
      dffv = Nothing
      If dfi.TryGetValue("ORIGINCODE", dffv) Then
        If dffv IsNot Nothing Then
          ovl = dffv.Value
          If ovl IsNot Nothing AndAlso ovl IsNot DBNull.Value Then
            ' String values go through DataListUtility.DataListStringValueToInt before the enum
            ' cast; other values are cast straight to ORIGINCODEVALUES. The cast does not check
            ' range, so a stored 1 becomes Web_Forms. A stored 5, however, is kept as an unnamed
            ' value, and ORIGINCODEVALUES_GetDescription returns String.Empty for it.
            If TypeOf (ovl) Is String Then
              Me.ORIGINCODE = CType(DataListUtility.DataListStringValueToInt(CType(ovl, String)), EditForms.Constituent.ConstituentOriginEditFormData.ORIGINCODEVALUES)
            Else
              Me.ORIGINCODE = CType(ovl, EditForms.Constituent.ConstituentOriginEditFormData.ORIGINCODEVALUES)
            End If
          End If
        End If
      End If
    End Sub

    ''' <summary>
    ''' CONSTITUENTLOOKUPID and ORIGINCODE are read by SetValues but never placed in this item.
    ''' Changing them therefore has no effect on what ToDataFormItem returns.
    ''' </summary>
    Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
      Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
      Dim ovl As Object = Nothing
      ovl = Me.INFOSOURCECODEID
      dfi.SetValueIfNotNull("INFOSOURCECODEID", ovl)
      ovl = Me.REVENUEID
      dfi.SetValueIfNotNull("REVENUEID", ovl)
      Return dfi
    End Function

    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      Me.SetValues(dataFormItem)
    End Sub

    ''' <summary>
    ''' SetValues converts stored integers to these members by value. ConstituentOriginEditFormCodes
    ''' hard-codes the same two members and their descriptions, so any new member needs matching
    ''' cases there.
    ''' </summary>
    Public Enum ORIGINCODEVALUES
      User = 0
      Web_Forms = 1
    End Enum
  End Class
End Namespace
