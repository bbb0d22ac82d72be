Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.ConstituentInteraction

  '''<summary>Contains the specId for a data form and convenience methods to load the form.</summary>
  <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class ConstituentInteractionResponseEditForm

    ''' <summary>
    ''' <para>Private constructor added so this class cannot be instantiated.</para>
    ''' </summary>
    Private Sub New()
    End Sub

    ''' <summary>
    ''' <para>Gets the spec ID of the CONSTITUENTINTERACTIONRESPONSE_ EDIT  form.</para>
    ''' </summary>
    Private Shared ReadOnly _specId As Guid = New Guid("65348ff9-f360-4db3-911f-6d079be8af2f")
    Public Shared ReadOnly Property SpecId() As Guid
      Get
        Return _specId
      End Get
    End Property

    ''' <summary>
    ''' <para>Creates a new <see cref="DataFormLoadRequest" /> for the CONSTITUENTINTERACTIONRESPONSE_ EDIT  form </para>
    ''' <returns>A <see cref="DataFormLoadRequest" /></returns>
    ''' </summary>
    Public Shared Function CreateLoadRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As DataFormLoadRequest
      Return WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, ConstituentInteractionResponseEditForm.SpecId)
    End Function

    ''' <summary>
    ''' <para>Gets the data for a given row in the CONSTITUENTINTERACTIONRESPONSE_ EDIT  form.</para>
    ''' <returns>A <see cref="ConstituentInteractionResponseEditFormData" /> </returns>
    ''' </summary>
    ''' <param name="recordId">The record ID.</param>
    Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordID As String) As ConstituentInteractionResponseEditFormData
      ' The request is bound to this form's spec ID first, then pointed at the given record.
      Dim dfr As DataFormLoadRequest = ConstituentInteractionResponseEditForm.CreateLoadRequest(provider)
      dfr.RecordID = recordID
      Return ConstituentInteractionResponseEditForm.LoadData(provider, dfr)
    End Function

    ''' <summary>
    ''' <para>Gets the data for a given data load request for rows in the CONSTITUENTINTERACTIONRESPONSE_ EDIT  form.</para>
    ''' <returns>A <see cref="ConstituentInteractionResponseEditFormData" /> </returns>
    ''' </summary>
    ''' <param name="provider">An DorveTecWebServiceProvider object.</param>
    ''' <param name="request">A <see cref="DataFormLoadRequest" /> for this form</param>
    Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As ConstituentInteractionResponseEditFormData
      Return WebAPI.DataFormServices.GetFormData(Of ConstituentInteractionResponseEditFormData)(provider, request)
    End Function

  End Class

  '''<summary>Represents the body of the CONSTITUENTINTERACTIONRESPONSE_ EDIT  form.</summary>
  <CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class ConstituentInteractionResponseEditFormData
    Inherits Eltelix.DorveTec.WebAPI.EditFormData

#Region " Fields "

    Public RESPONSES As RESPONSES_DATAITEM()

#End Region

#Region " Constructor "

    '''<summary> Initializes a new instance of the ConstituentInteractionResponseEditFormData class.</summary>
    Public Sub New()
      MyBase.New(CStr(Nothing))
    End Sub

    '''<summary> Initializes a new instance of the ConstituentInteractionResponseEditFormData class, from a <see cref="DataFormLoadReply" /></summary>
    Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
      MyBase.New(request.RecordID)
      ' A missing reply or form item yields an instance that carries only the record ID.
      If reply Is Nothing OrElse reply.DataFormItem Is Nothing Then Return
      SetValues(reply.DataFormItem)
    End Sub

    '''<summary>Initializes a new instance of the <see cref="ConstituentInteractionResponseEditFormData" /> class from a DataFormItem. </summary>
    '''<param name="dfi">The DataFormItem used to populate the values.</param>
    Public Sub New(ByVal dfi As DataFormItem)
      ' A Nothing item leaves RESPONSES as Nothing.
      If dfi Is Nothing Then Return
      SetValues(dfi)
    End Sub

    '''<summary>Initializes a new instance of the <see cref="ConstituentInteractionResponseEditFormData" /> class from a dataFormItem XML. </summary>
    '''<param name="dataFormItemXml">The XML used to populate the values.</param>
    Public Sub New(ByVal dataFormItemXml As String)
      MyBase.SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

#End Region

#Region " Properties "

    Public Overrides ReadOnly Property DataFormInstanceID() As Guid
      Get
        ' This ties the data to the CONSTITUENTINTERACTIONRESPONSE_ EDIT form and must equal the
        ' loader class SpecId.
        Return ConstituentInteractionResponseEditForm.SpecId
      End Get
    End Property

#End Region

#Region " Methods "

    Public Overrides Function ToDataFormItem() As DataFormItem
      Return BuildDataFormItemForSave()
    End Function

    ''' <summary>
    ''' RESPONSES is replaced only when the field is present, is not DBNull and has an Items list.
    ''' Otherwise the earlier array stays. An empty list gives an empty array, not Nothing.
    ''' </summary>
    Friend Sub SetValues(ByVal dfi As DataFormItem)
      Dim fv As DataFormFieldValue
      Dim valueObject As Object = Nothing

      fv = Nothing 'reusable dataform field value object

      valueObject = Nothing

      fv = Nothing
      If dfi.TryGetValue("RESPONSES", fv) Then
        If fv IsNot Nothing Then
          valueObject = fv.Value
          If valueObject IsNot Nothing AndAlso valueObject IsNot DBNull.Value Then
            ' Items is resolved at run time, so the field value must expose an Items collection
            ' whose entries are DataFormItem.
            valueObject = valueObject.Items
            If valueObject IsNot Nothing Then
              Dim objects As New List(Of RESPONSES_DATAITEM)
              For Each dataformItem As DataFormItem In valueObject
                Dim obj As New RESPONSES_DATAITEM
                obj.SetValues(dataformItem)
                objects.Add(obj)
              Next
              valueObject = objects.ToArray
              Me.RESPONSES = valueObject
            End If
          End If
        End If
      End If
    End Sub

    ''' <summary>
    ''' A Nothing RESPONSES sends no RESPONSES field at all, while an empty array sends an empty
    ''' collection. Rows are written in array order.
    ''' </summary>
    Private Function BuildDataFormItemForSave() As DataFormItem

      Dim dfi As New DataFormItem
      Dim valueObject As Object = Nothing

      valueObject = Me.RESPONSES
      If valueObject IsNot Nothing AndAlso valueObject IsNot DBNull.Value Then
        Dim objects As New List(Of DataFormItem)
        For Each obj As RESPONSES_DATAITEM In valueObject
          Dim dataformItem As DataFormItem = obj.BuildDataFormItemForSave
          objects.Add(dataformItem)
        Next
        valueObject = objects.ToArray
      End If
      dfi.SetValueIfNotNull("RESPONSES", valueObject)

      Return dfi
    End Function

    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
      SetValues(dataFormItem)
    End Sub

#End Region

    ''' <summary>
    ''' One row of the RESPONSES collection, read from and written to its own DataFormItem.
    ''' </summary>
    Public NotInheritable Class RESPONSES_DATAITEM

      Public Sub New()
      End Sub

      Public Property [DATE]() As DateTime?

      Public Property RESPONSECATEGORY() As Guid?

      Public Property RESPONSEID() As Guid?

      Public Property CODE() As String

      ''' <summary>
      ''' Only fields found in the item are copied, so a missing field leaves its property as it
      ''' was. RESPONSECATEGORY and RESPONSEID are read through a non-nullable Guid, so once found
      ''' they always hold a value.
      ''' </summary>
      Friend Sub SetValues(ByVal dfi As DataFormItem)

        Dim valueObject As Object = Nothing
        Dim fv As DataFormFieldValue = Nothing 'reusable dataform field value object

        Dim nd As DateTime? = Nothing
        Dim nv As Guid = Nothing
        Dim sv As String = Nothing

        If dfi.TryGetValueForPropertyAssignment("DATE", nd) Then
          Me.[DATE] = nd
        End If

        nv = Nothing
        If dfi.TryGetValueForPropertyAssignment("RESPONSECATEGORY", nv) Then
          Me.RESPONSECATEGORY = nv
        End If

        nv = Nothing
        If dfi.TryGetValueForPropertyAssignment("RESPONSEID", nv) Then
          Me.RESPONSEID = nv
        End If

        sv = Nothing
        If dfi.TryGetValueForPropertyAssignment("CODE", sv) Then
          Me.CODE = sv
        End If

      End Sub

      ''' <summary>
      ''' Only DATE, RESPONSECATEGORY and RESPONSEID are written. CODE is filled on load but never
      ''' sent back. Properties that are still Nothing are left out of the item.
      ''' </summary>
      Friend Function BuildDataFormItemForSave() As DataFormItem
        Dim dfi As New DataFormItem
        Dim valueObject As Object = Nothing

        valueObject = Me.[DATE]
        dfi.SetValueIfNotNull("DATE", valueObject)
        valueObject = Me.RESPONSECATEGORY
        dfi.SetValueIfNotNull("RESPONSECATEGORY", valueObject)
        valueObject = Me.RESPONSEID
        dfi.SetValueIfNotNull("RESPONSEID", valueObject)
        Return dfi
      End Function

    End Class
  End Class

End Namespace
