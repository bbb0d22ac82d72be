' Loads and saves the data of one add form, which is identified by a shared spec id.
' ConstituentSelectionFromMapAddForm turns a provider into a load request keyed by that id and
' fetches a typed ConstituentSelectionFromMapAddFormData through DataFormServices. The data class
' moves its values to and from a DataFormItem: SetValues reads each field by name, and
' BuildDataFormItemForSave writes the fields back under the same names. SELECTION rows are nested
' items that SELECTION_DATAITEM converts with its own pair of methods, so the field names on both
' sides must stay in step for a load and a save to round-trip.
Namespace AddForms.Constituent

  <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0")>
  Public NotInheritable Class ConstituentSelectionFromMapAddForm
    ''' <summary>
    ''' The private constructor prevents instances; every member of this class is Shared.
    ''' </summary>
    Private Sub New()
      MyBase.New
    End Sub

    Private Shared ReadOnly _specId As System.Guid


    ''' <summary>
    ''' CreateLoadRequest uses this same id, and so does the data class's DataFormInstanceID, so
    ''' requests and saved items name the same form.
    ''' </summary>
    Public Shared ReadOnly Property SpecId() As System.Guid
      Get
        Return _specId
      End Get
    End Property


    ''' <summary>
    ''' Builds the request from the shared spec id; the one-argument LoadData uses it, and callers
    ''' may change it before passing it to the two-argument LoadData.
    ''' </summary>
    Public Shared Function CreateLoadRequest(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest
      Return Global.Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
    End Function


    ''' <summary>
    ''' Convenience path that builds the default request and hands it to the two-argument overload.
    ''' </summary>
    Public Shared Function LoadData(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As ConstituentSelectionFromMapAddFormData
      Dim request As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
      Return LoadData(provider, request)
    End Function


    ''' <summary>
    ''' Use this overload to send a request that came from CreateLoadRequest and was then adjusted;
    ''' DataFormServices.GetFormData performs the call and builds the typed result.
    ''' </summary>
    Public Shared Function LoadData(ByVal provider As Global.Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest) As ConstituentSelectionFromMapAddFormData
      Return Global.Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of ConstituentSelectionFromMapAddFormData)(provider, request)
    End Function
  End Class

  <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0")>
  Public NotInheritable Class ConstituentSelectionFromMapAddFormData
    Inherits Global.Eltelix.DorveTec.WebAPI.AddFormData

    Public Property NAME As String
    Public Property DESCRIPTION As String
    Public Property USEINQUERYDESIGNER As Global.System.Nullable(Of Boolean)
    ''' <summary>
    ''' SELECTION is a public array field rather than a property; it holds one entry per nested row,
    ''' in the order the rows were read.
    ''' </summary>
    Public SELECTION As SELECTION_DATAITEM()
    Public Property OVERWRITEOUTPUTIDSET As Global.System.Nullable(Of Boolean)

    Public Sub New()
      MyBase.New()
    End Sub

    ''' <summary>
    ''' A missing reply, or a reply without a DataFormItem, leaves every value at its default
    ''' instead of throwing.
    ''' </summary>
    Friend Sub New(ByVal reply As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Global.Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
      MyBase.New()
      If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
        Me.SetValues(reply.DataFormItem)
      End If
    End Sub

    ''' <summary>
    ''' Fills the fields straight from an existing DataFormItem through SetValues.
    ''' </summary>
    Public Sub New(ByVal dfi As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      MyBase.New()
      Me.SetValues(dfi)
    End Sub

    Public Sub New(ByVal dataFormItemXml As String)
      MyBase.New()
      Me.SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

    ''' <summary>
    ''' Returns the add form's SpecId, so each instance reports the same form id that
    ''' CreateLoadRequest puts into its requests.
    ''' </summary>
    Public Overrides ReadOnly Property DataFormInstanceID() As Global.System.Guid
      Get
        Return ConstituentSelectionFromMapAddForm.SpecId
      End Get
    End Property

    Public Overrides Function ToDataFormItem() As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
      Return BuildDataFormItemForSave()
    End Function

    ''' <summary>
    ''' Copies values from dfi by field name. A field is assigned only when
    ''' TryGetValueForPropertyAssignment succeeds, so names absent from dfi keep whatever the
    ''' instance already held, and a Nothing dfi changes nothing.
    ''' </summary>
    Friend Sub SetValues(ByVal dfi As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      Dim tBoolean As Boolean = Nothing
      Dim dfv As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
      Dim tString As String = Nothing
      Dim value As Object = Nothing
      If dfi IsNot Nothing Then
        value = Nothing
        dfv = Nothing
        tString = Nothing
        tString = Nothing
        If dfi.TryGetValueForPropertyAssignment("NAME", tString) Then
          Me.NAME = tString
        End If
        tString = Nothing
        If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", tString) Then
          Me.DESCRIPTION = tString
        End If
        tBoolean = False
        If dfi.TryGetValueForPropertyAssignment("USEINQUERYDESIGNER", tBoolean) Then
          Me.USEINQUERYDESIGNER = tBoolean
        End If
        value = Nothing
        dfv = Nothing
        ' SELECTION arrives as a collection of nested DataFormItems; if the value is Nothing or
        ' DBNull, the current SELECTION is left untouched.
        If dfi.TryGetValue("SELECTION", dfv) Then
          If dfv IsNot Nothing Then
            value = dfv.Value
            If value IsNot Nothing AndAlso value IsNot Global.System.DBNull.Value Then
              ' value is typed Object, so Items is resolved by late binding at run time. Each
              ' nested item becomes a SELECTION_DATAITEM, so three nested items give a
              ' three-element array in the same order.
              value = value.Items
              If value IsNot Nothing Then
                Dim list As New Global.System.Collections.Generic.List(Of SELECTION_DATAITEM)
                For Each itemDfi As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In value
                  Dim item As New SELECTION_DATAITEM
                  item.SetValues(itemDfi)
                  list.Add(item)
                Next
                value = list.ToArray()
                Me.SELECTION = CType(value, SELECTION_DATAITEM())
              End If
            End If
          End If
        End If
        tBoolean = False
        If dfi.TryGetValueForPropertyAssignment("OVERWRITEOUTPUTIDSET", tBoolean) Then
          Me.OVERWRITEOUTPUTIDSET = tBoolean
        End If
      End If
    End Sub

    ''' <summary>
    ''' Writes each value under the same name SetValues reads, so calling ToDataFormItem and then
    ''' SetValues restores the values. SELECTION rows are first turned back into nested
    ''' DataFormItems.
    ''' </summary>
    Private Function BuildDataFormItemForSave() As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
      Dim dfi As New Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
      Dim value As Object = Nothing
      value = Me.NAME
      dfi.SetValueIfNotNull("NAME", value)
      value = Me.DESCRIPTION
      dfi.SetValueIfNotNull("DESCRIPTION", value)
      value = Me.USEINQUERYDESIGNER
      dfi.SetValueIfNotNull("USEINQUERYDESIGNER", value)
      value = Me.SELECTION
      ' Only a non-null SELECTION is converted; otherwise Nothing is passed on to
      ' SetValueIfNotNull unchanged.
      If value IsNot Nothing AndAlso value IsNot Global.System.DBNull.Value Then
        Dim list As New Global.System.Collections.Generic.List(Of Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        For Each item As SELECTION_DATAITEM In value
          Dim itemDfi As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = item.BuildDataFormItemForSave()
          list.Add(itemDfi)
        Next
        value = list.ToArray()
      End If
      dfi.SetValueIfNotNull("SELECTION", value)
      value = Me.OVERWRITEOUTPUTIDSET
      dfi.SetValueIfNotNull("OVERWRITEOUTPUTIDSET", value)
      Return dfi
    End Function

    ''' <summary>
    ''' Routes the base class's entry point to SetValues, so loading through the base class fills
    ''' the fields the same way the constructors do.
    ''' </summary>
    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      SetValues(dataFormItem)
    End Sub

    ''' <summary>
    ''' One nested selection row holding two optional Guid values; SetValues and
    ''' BuildDataFormItemForSave use the field names ID and RECORDID on both sides.
    ''' </summary>
    Public NotInheritable Class SELECTION_DATAITEM
      Public Property ID As Global.System.Nullable(Of Global.System.Guid)
      Public Property RECORDID As Global.System.Nullable(Of Global.System.Guid)

      ''' <summary>
      ''' Each Guid is assigned only when its field is present in dfi, so a missing RECORDID leaves
      ''' RECORDID as Nothing on a newly created row.
      ''' </summary>
      Friend Sub SetValues(ByVal dfi As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        Dim dfv As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
        Dim tGuid As Global.System.Guid = Nothing
        tGuid = Global.System.Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("ID", tGuid) Then
          Me.ID = tGuid
        End If
        tGuid = Global.System.Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("RECORDID", tGuid) Then
          Me.RECORDID = tGuid
        End If
      End Sub

      ''' <summary>
      ''' Writes ID and RECORDID under the names SetValues reads; the outer BuildDataFormItemForSave
      ''' calls this once per row.
      ''' </summary>
      Friend Function BuildDataFormItemForSave() As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
        Dim dfi As New Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
        Dim value As Object = Nothing
        value = Me.ID
        dfi.SetValueIfNotNull("ID", value)
        value = Me.RECORDID
        dfi.SetValueIfNotNull("RECORDID", value)
        Return dfi
      End Function
    End Class
  End Class

End Namespace
