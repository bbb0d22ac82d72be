#If Not EXCLUDE_EDIT_FORMS Then

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.Interaction

  ''' <summary>
  ''' Maps the interaction move edit form to typed members. Loading fills them from a DataFormItem,
  ''' and ToDataFormItem builds the item that is saved.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class InteractionMoveEditForm2Data
    Inherits Eltelix.DorveTec.WebAPI.EditFormData
  	
    ''' <summary>
    '''Gets or sets the value for the INTERACTIONTYPECODEID property.
    '''</summary>
    Public Property INTERACTIONTYPECODEID As System.Nullable(Of System.Guid)
    ''' <summary>
    '''Gets or sets the value for the OBJECTIVE property.
    '''</summary>
    Public Property OBJECTIVE As String
    ''' <summary>
    '''Gets or sets the value for the FUNDRAISERID property.
    '''</summary>
    Public Property FUNDRAISERID As System.Nullable(Of System.Guid)
    ''' <summary>
    '''Gets or sets the value for the EXPECTEDDATE property.
    '''</summary>
    Public Property EXPECTEDDATE As System.Nullable(Of System.DateTime)
    ''' <summary>
    '''Gets or sets the value for the ACTUALDATE property.
    '''</summary>
    Public Property ACTUALDATE As System.Nullable(Of System.DateTime)
    ''' <summary>
    '''Gets or sets the value for the STATUSCODE property.
    '''</summary>
    Public Property STATUSCODE As InteractionMoveEditForm2Data.STATUSCODEVALUES

    ''' <summary>
    ''' No member has the value 3. A loaded STATUSCODE byte is cast with no range check, so an
    ''' unlisted value is kept as an unnamed enum value and is not rejected.
    ''' </summary>
    Public Enum STATUSCODEVALUES As Integer
      Pending = 1
      Completed = 2
      Cancelled = 4
      Declined = 5
    End Enum

    ''' <summary>
    '''Gets or sets the value for the COMMENT property.
    '''</summary>
    Public Property COMMENT As String
    ''' <summary>
    '''Gets or sets the value for the ISSTEP property.
    '''</summary>
    Public Property ISSTEP As System.Nullable(Of System.Boolean)

    ''' <summary>
    ''' This is a field, not a property. It stays Nothing unless a load finds a PARTICIPANTS list.
    ''' </summary>
    Public PARTICIPANTS() As InteractionMoveEditForm2Data.PARTICIPANTS_DATAITEM

    Public NotInheritable Class PARTICIPANTS_DATAITEM
    	
      ''' <summary>
      '''Gets or sets the value for the ID property.
      '''</summary>
      Public Property ID As System.Nullable(Of System.Guid)
      ''' <summary>
      '''Gets or sets the value for the CONSTITUENTID property.
      '''</summary>
      Public Property CONSTITUENTID As System.Nullable(Of System.Guid)

      ''' <summary>
      ''' A property is assigned only when its field is found, so a missing field leaves it Nothing.
      ''' </summary>
      Friend Sub SetValues(ByVal dfi As DataFormItem)
        Dim val As Object = Nothing
        Dim ffv As DataFormFieldValue = Nothing
        ' g is reset before each read so no value from the previous field carries into the next.
        Dim g As Guid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("ID", g) Then
          Me.ID = g
        End If
        g = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("CONSTITUENTID", g) Then
          Me.CONSTITUENTID = g
        End If
      End Sub

      ''' <summary>
      ''' Builds one list row. The order of the rows in PARTICIPANTS becomes the order of the saved
      ''' rows.
      ''' </summary>
      Friend Function BuildDataFormItemForSave() As DataFormItem
        Dim dfi As New DataFormItem()
        Dim val As Object = Nothing
        ' ID
        val = Me.ID
        dfi.SetValueIfNotNull("ID", val)
        ' CONSTITUENTID
        val = Me.CONSTITUENTID
        dfi.SetValueIfNotNull("CONSTITUENTID", val)
        Return dfi
      End Function

    End Class


  	
    ''' <summary>
    '''Gets or sets the value for the CONSTITUENTID property.
    '''</summary>
    Public Property CONSTITUENTID As System.Nullable(Of System.Guid)
    ''' <summary>
    '''Gets or sets the value for the CONSTITUENTNAME property.
    '''</summary>
    Public Property CONSTITUENTNAME As String
    ''' <summary>
    '''Gets or sets the value for the INTERACTIONCATEGORYID property.
    '''</summary>
    Public Property INTERACTIONCATEGORYID As System.Nullable(Of System.Guid)
    ''' <summary>
    '''Gets or sets the value for the INTERACTIONSUBCATEGORYID property.
    '''</summary>
    Public Property INTERACTIONSUBCATEGORYID As System.Nullable(Of System.Guid)

    ''' <summary>
    ''' The record ID is Nothing, for data that is not tied to a loaded record.
    ''' </summary>
    Public Sub New()
      MyBase.New(Nothing)
    End Sub

    ''' <summary>
    ''' request must not be Nothing because its RecordID is read first. A reply that is Nothing, or
    ''' has no DataFormItem, leaves every member at its default.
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
    ''' A dfi of Nothing leaves every member at its default.
    ''' </summary>
    Public Sub New(ByVal dfi As DataFormItem)
      If dfi Is Nothing = False Then
        Me.SetValues(dfi)
      End If
    End Sub

    Public Sub New(ByVal dataFormItemXml As String)
    	MyBase.SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

    ''' <summary>
    ''' Ties this data to the spec ID of InteractionMoveEditForm2.
    ''' </summary>
    Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
    	Get
    		Return InteractionMoveEditForm2.SpecId
    	End Get
    End Property

    Public Overrides Function ToDataFormItem() As DataFormItem
    	Return Me.BuildDataFormItemForSave()
    End Function

    ''' <summary>
    ''' A field that is absent from dfi leaves its member unchanged. Calling this again on an
    ''' existing instance therefore merges values rather than resetting them.
    ''' </summary>
    Friend Sub SetValues(ByVal dfi As DataFormItem)
      Dim val As Object = Nothing
      Dim ffv As DataFormFieldValue = Nothing
      ' INTERACTIONTYPECODEID: Guid
      Dim g As Guid = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("INTERACTIONTYPECODEID", g) Then
        Me.INTERACTIONTYPECODEID = g
      End If
      ' OBJECTIVE: String
      Dim str As String = Nothing
      If dfi.TryGetValueForPropertyAssignment("OBJECTIVE", str) Then
        Me.OBJECTIVE = str
      End If
      ' FUNDRAISERID: Guid
      g = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("FUNDRAISERID", g) Then
        Me.FUNDRAISERID = g
      End If
      ' EXPECTEDDATE: DateTime
      Dim ua As System.Nullable(Of DateTime) = Nothing
      If dfi.TryGetValueForPropertyAssignment("EXPECTEDDATE", ua) Then
        Me.EXPECTEDDATE = ua
      End If
      ' ACTUALDATE: DateTime
      ua = Nothing
      If dfi.TryGetValueForPropertyAssignment("ACTUALDATE", ua) Then
        Me.ACTUALDATE = ua
      End If
      ' STATUSCODE: Byte
      Dim b As Byte = Nothing
      ' The value is read as a Byte, so only 0 to 255 can arrive here.
      If dfi.TryGetValueForPropertyAssignment("STATUSCODE", b) Then
        Me.STATUSCODE = CType(b, STATUSCODEVALUES)
      End If
      ' COMMENT: String
      str = Nothing
      If dfi.TryGetValueForPropertyAssignment("COMMENT", str) Then
        Me.COMMENT = str
      End If
      ' ISSTEP: Boolean
      Dim bool As Boolean = Nothing
      If dfi.TryGetValueForPropertyAssignment("ISSTEP", bool) Then
        Me.ISSTEP = bool
      End If
      ' PARTICIPANTS: DatalistField (List`1)(System.Guid, ID; System.Guid, CONSTITUENTID)
      val = Nothing
      ffv = Nothing
      ' A missing field or a DBNull value leaves PARTICIPANTS as it was. A list with no items
      ' gives an empty array.
      If dfi.TryGetValue("PARTICIPANTS", ffv) Then
        If ffv Is Nothing = False Then
          val = ffv.Value
          If val Is Nothing = False AndAlso val Is DBNull.Value = False Then
            ' This is late-bound on Object. A value without an Items member throws
            ' MissingMemberException at run time.
            val = val.Items
            If val Is Nothing = False Then
              Dim pt1__1 As New System.Collections.Generic.List(Of InteractionMoveEditForm2Data.PARTICIPANTS_DATAITEM)()
              For Each pt1 As DataFormItem In val
                Dim itm As New InteractionMoveEditForm2Data.PARTICIPANTS_DATAITEM()
                itm.SetValues(pt1)
                pt1__1.Add(itm)
              Next
              val = pt1__1.ToArray()
              Me.PARTICIPANTS = val
            End If
          End If
        End If
      End If
      ' CONSTITUENTID: Guid
      g = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("CONSTITUENTID", g) Then
        Me.CONSTITUENTID = g
      End If
      ' CONSTITUENTNAME: String
      str = Nothing
      If dfi.TryGetValueForPropertyAssignment("CONSTITUENTNAME", str) Then
        Me.CONSTITUENTNAME = str
      End If
      ' INTERACTIONCATEGORYID: Guid
      g = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("INTERACTIONCATEGORYID", g) Then
        Me.INTERACTIONCATEGORYID = g
      End If
      ' INTERACTIONSUBCATEGORYID: Guid
      g = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("INTERACTIONSUBCATEGORYID", g) Then
        Me.INTERACTIONSUBCATEGORYID = g
      End If
    End Sub

    ''' <summary>
    ''' ISSTEP, CONSTITUENTID and CONSTITUENTNAME are loaded but not written here, so changes to
    ''' them are not part of the saved item.
    ''' </summary>
    Private Function BuildDataFormItemForSave() As DataFormItem
      Dim dfi As New DataFormItem()
      Dim val As Object = Nothing
      ' INTERACTIONTYPECODEID
      val = Me.INTERACTIONTYPECODEID
      dfi.SetValueIfNotNull("INTERACTIONTYPECODEID", val)
      ' OBJECTIVE
      val = Me.OBJECTIVE
      dfi.SetValueIfNotNull("OBJECTIVE", val)
      ' FUNDRAISERID
      val = Me.FUNDRAISERID
      dfi.SetValueIfNotNull("FUNDRAISERID", val)
      ' EXPECTEDDATE
      val = Me.EXPECTEDDATE
      dfi.SetValueIfNotNull("EXPECTEDDATE", val)
      ' ACTUALDATE
      val = Me.ACTUALDATE
      dfi.SetValueIfNotNull("ACTUALDATE", val)
      ' STATUSCODE
      val = Me.STATUSCODE
      ' STATUSCODE is a value type and is never Nothing, so it is always written. On a new
      ' instance that was never loaded it is 0, which is not a listed member.
      dfi.SetValueIfNotNull("STATUSCODE", val)
      ' COMMENT
      val = Me.COMMENT
      dfi.SetValueIfNotNull("COMMENT", val)
      ' PARTICIPANTS
      val = Me.PARTICIPANTS
      If val Is Nothing = False AndAlso val Is DBNull.Value = False Then
        Dim pt2__211 As New System.Collections.Generic.List(Of DataFormItem)()
        Dim pt2__1 As PARTICIPANTS_DATAITEM
        ' Every element must be non-Nothing. A Nothing entry throws NullReferenceException when
        ' its row is built.
        For Each pt2__1 In val
          Dim pt2 As DataFormItem = pt2__1.BuildDataFormItemForSave()
          pt2__211.Add(pt2)
        Next
        val = pt2__211.ToArray()
      End If
      dfi.SetValueIfNotNull("PARTICIPANTS", val)
      ' INTERACTIONCATEGORYID
      val = Me.INTERACTIONCATEGORYID
      dfi.SetValueIfNotNull("INTERACTIONCATEGORYID", val)
      ' INTERACTIONSUBCATEGORYID
      val = Me.INTERACTIONSUBCATEGORYID
      dfi.SetValueIfNotNull("INTERACTIONSUBCATEGORYID", val)
      Return dfi
    End Function

    ''' <summary>
    ''' Uses the same merge behaviour as SetValues: fields that are absent leave their members
    ''' unchanged.
    ''' </summary>
    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
      Me.SetValues(dataFormItem)
    End Sub

  End Class

End Namespace

#End If
