' Loads and saves a data form made of interaction response rows. InteractionResponseEditForm holds
' the form's spec GUID and turns a record ID into a load request and a typed result, while
' InteractionResponseEditFormData keeps the rows as an array of RESPONSES_DATAITEM. SetValues
' copies a DataFormItem into that array row by row, and BuildDataFormItemForSave turns the array
' back into nested DataFormItems under the same field names.
#If Not EXCLUDE_EDIT_FORMS Then

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.Interaction

  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class InteractionResponseEditForm

    ''' <summary>
    ''' Set once in the shared constructor and returned by SpecId, so every load request and data
    ''' object for this form use the same identifier.
    ''' </summary>
    Private Shared ReadOnly _specId As System.Guid

    Shared Sub New()
      _specId = New Guid("f9bbc444-6c61-41ab-9a31-6559bda0b654")
    End Sub

    ''' <summary>
    ''' The private constructor means the class is used only through its shared members.
    ''' </summary>
    Private Sub New()
    End Sub

    Public Shared ReadOnly Property SpecId() As Guid
    	Get
    		Return _specId
    	End Get
    End Property

    Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As DataFormLoadRequest
    	Return DataFormServices.CreateDataFormLoadRequest(provider, InteractionResponseEditForm._specId)
    End Function

    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As String) As InteractionResponseEditFormData
      ' The request is created first so that its RecordID can be set before the overload below
      ' sends it.
      Dim req As DataFormLoadRequest = CreateLoadRequest(provider)
      req.RecordID = recordID
      Return LoadData(provider, req)
    End Function

    ''' <summary>
    ''' Callers that need more than a record ID on the request can build it with CreateLoadRequest
    ''' and pass it here.
    ''' </summary>
    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As InteractionResponseEditFormData
      Return DataFormServices.GetFormData(Of InteractionResponseEditFormData)(provider, request)
    End Function

  End Class

  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class InteractionResponseEditFormData
    Inherits Eltelix.DorveTec.WebAPI.EditFormData
    
    ''' <summary>
    ''' Stays Nothing until SetValues finds a RESPONSES field with items; three incoming rows yield
    ''' an array of three, in the order they arrived.
    ''' </summary>
    Public RESPONSES() As InteractionResponseEditFormData.RESPONSES_DATAITEM

    Public NotInheritable Class RESPONSES_DATAITEM
    	
      ''' <summary>
      '''Gets or sets the value for the DATE property.
      '''</summary>
      Public Property [DATE] As System.Nullable(Of System.DateTime)
      ''' <summary>
      '''Gets or sets the value for the RESPONSECATEGORY property.
      '''</summary>
      Public Property RESPONSECATEGORY As String
      ''' <summary>
      '''Gets or sets the value for the RESPONSEID property.
      '''</summary>
      Public Property RESPONSEID As String
      ''' <summary>
      '''Gets or sets the value for the CODE property.
      '''</summary>
      Public Property CODE As String

      ''' <summary>
      ''' Fills one row from its DataFormItem; a field that is absent or not assignable leaves the
      ''' matching property at its current value.
      ''' </summary>
      Friend Sub SetValues(ByVal dfi As DataFormItem)
        Dim val As Object = Nothing
        Dim ffv As DataFormFieldValue = Nothing
        ' DATE: DateTime
        Dim ua As System.Nullable(Of DateTime) = Nothing
        If dfi.TryGetValueForPropertyAssignment("DATE", ua) Then
          Me.[DATE] = ua
        End If
        ' RESPONSECATEGORY: TextField (String)
        val = Nothing
        ffv = Nothing
        If dfi.TryGetValue("RESPONSECATEGORY", ffv) Then
          If ffv Is Nothing = False Then
            val = ffv.Value
            ' Nothing and DBNull both leave RESPONSECATEGORY untouched instead of storing a value.
            If val Is Nothing = False AndAlso val Is DBNull.Value = False Then
              If TypeOf (val) Is String Then
                Me.RESPONSECATEGORY = CType(val, String)
              Else
                Me.RESPONSECATEGORY = CType(val, String)
              End If
            End If
          End If
        End If
        ' RESPONSEID: TextField (String)
        val = Nothing
        ffv = Nothing
        If dfi.TryGetValue("RESPONSEID", ffv) Then
          If ffv Is Nothing = False Then
            val = ffv.Value
            If val Is Nothing = False AndAlso val Is DBNull.Value = False Then
              If TypeOf (val) Is String Then
                Me.RESPONSEID = CType(val, String)
              Else
                Me.RESPONSEID = CType(val, String)
              End If
            End If
          End If
        End If
        ' CODE: String
        Dim str As String = Nothing
        If dfi.TryGetValueForPropertyAssignment("CODE", str) Then
          Me.CODE = str
        End If
      End Sub

      ''' <summary>
      ''' Writes the row under the same field names SetValues reads, so a loaded row saves back
      ''' under the keys it came from.
      ''' </summary>
      Friend Function BuildDataFormItemForSave() As DataFormItem
        Dim dfi As New DataFormItem()
        Dim val As Object = Nothing
        ' DATE
        val = Me.[DATE]
        ' An empty Nullable DATE boxes to Nothing, so the call gets Nothing rather than a default
        ' date.
        dfi.SetValueIfNotNull("DATE", val)
        ' RESPONSECATEGORY
        val = Me.RESPONSECATEGORY
        dfi.SetValueIfNotNull("RESPONSECATEGORY", val)
        ' RESPONSEID
        val = Me.RESPONSEID
        dfi.SetValueIfNotNull("RESPONSEID", val)
        ' CODE
        val = Me.CODE
        dfi.SetValueIfNotNull("CODE", val)
        Return dfi
      End Function

    End Class


    Public Sub New()
      MyBase.New(Nothing)
    End Sub

    ''' <summary>
    ''' The request must not be Nothing because its RecordID is read first; a missing reply or
    ''' DataFormItem leaves RESPONSES at Nothing.
    ''' </summary>
    Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
      MyBase.New(request.RecordID)
      If reply Is Nothing = False Then
        If reply.DataFormItem Is Nothing = False Then
          Me.SetValues(reply.DataFormItem)
        End If
      End If
    End Sub

    ''' <summary>
    ''' Runs the base parameterless constructor implicitly; a Nothing item gives an empty object
    ''' instead of an exception.
    ''' </summary>
    Public Sub New(ByVal dfi As DataFormItem)
      If dfi Is Nothing = False Then
        Me.SetValues(dfi)
      End If
    End Sub

    ''' <summary>
    ''' Hands the XML to the base class's string overload of SetValuesFromDataFormItem.
    ''' </summary>
    Public Sub New(ByVal dataFormItemXml As String)
    	MyBase.SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

    ''' <summary>
    ''' Reports the spec GUID held by InteractionResponseEditForm, tying this data to its form.
    ''' </summary>
    Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
    	Get
    		Return InteractionResponseEditForm.SpecId
    	End Get
    End Property

    Public Overrides Function ToDataFormItem() As DataFormItem
    	Return Me.BuildDataFormItemForSave()
    End Function

    ''' <summary>
    ''' dfi must not be Nothing, since its members are called directly and SetValuesFromDataFormItem
    ''' passes its argument on unchecked.
    ''' </summary>
    Friend Sub SetValues(ByVal dfi As DataFormItem)
      Dim val As Object = Nothing
      Dim ffv As DataFormFieldValue = Nothing
      ' RESPONSES: DatalistField (List`1)(DateTime, DATE; TextField (String), RESPONSECATEGORY; TextField (String), RESPONSEID; String, CODE)
      val = Nothing
      ffv = Nothing
      If dfi.TryGetValue("RESPONSES", ffv) Then
        If ffv Is Nothing = False Then
          val = ffv.Value
          If val Is Nothing = False AndAlso val Is DBNull.Value = False Then
            ' val is typed as Object, so Items is resolved at run time through late binding on
            ' whatever the field value holds.
            val = val.Items
            If val Is Nothing = False Then
              Dim pt1__1 As New System.Collections.Generic.List(Of InteractionResponseEditFormData.RESPONSES_DATAITEM)()
              For Each pt1 As DataFormItem In val
                Dim itm As New InteractionResponseEditFormData.RESPONSES_DATAITEM()
                itm.SetValues(pt1)
                pt1__1.Add(itm)
              Next
              val = pt1__1.ToArray()
              Me.RESPONSES = val
            End If
          End If
        End If
      End If
    End Sub

    ''' <summary>
    ''' When RESPONSES is Nothing the loop is skipped and Nothing goes straight to
    ''' SetValueIfNotNull; otherwise each row becomes its own DataFormItem, kept in array order.
    ''' </summary>
    Private Function BuildDataFormItemForSave() As DataFormItem
      Dim dfi As New DataFormItem()
      Dim val As Object = Nothing
      ' RESPONSES
      val = Me.RESPONSES
      If val Is Nothing = False AndAlso val Is DBNull.Value = False Then
        Dim pt2__211 As New System.Collections.Generic.List(Of DataFormItem)()
        Dim pt2__1 As RESPONSES_DATAITEM
        For Each pt2__1 In val
          Dim pt2 As DataFormItem = pt2__1.BuildDataFormItemForSave()
          pt2__211.Add(pt2)
        Next
        val = pt2__211.ToArray()
      End If
      dfi.SetValueIfNotNull("RESPONSES", val)
      Return dfi
    End Function

    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
      Me.SetValues(dataFormItem)
    End Sub

  End Class

End Namespace

#End If
