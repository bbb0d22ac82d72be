' Loads and round-trips the field values of an add form that links one individual constituent to
' another. The static form class holds the form's spec identifier and builds a load request from
' it, optionally stamped with a context record ID. It then asks DataFormServices to fill a
' RelationshipIndividualToIndividualAddForm2Data. The data class copies each named field out of a
' DataFormItem into typed properties in SetValues, and packs a subset of them back into a new
' DataFormItem for saving. A property absent from the incoming item keeps its initializer value,
' so a fresh instance starts with false flags and match factors of 100.
Imports System
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace AddForms.Relationship
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class RelationshipIndividualToIndividualAddForm2
    ''' <summary>
    ''' Shared and read-only, so there is one value for the whole type. SpecId and CreateLoadRequest
    ''' both read it, and the data class reports it as its DataFormInstanceID.
    ''' </summary>
    Private Shared ReadOnly _specId As Guid

    ''' <summary>
    ''' Private, so the class serves only as a holder for its Shared members.
    ''' </summary>
    Private Sub New()
      'private, never creates instance
    End Sub

    Public Shared ReadOnly Property SpecId() As Guid
      Get
        Return _specId
      End Get
    End Property

    ''' <summary>
    ''' Starting point for both LoadData overloads; a caller may adjust the returned request before
    ''' passing it to the request-based overload.
    ''' </summary>
    Public Shared Function CreateLoadRequest( _
        ByVal provider As DorveTecWebServiceProvider _
        ) As DataFormLoadRequest
      Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
    End Function

    ''' <summary>
    ''' Builds a request, sets ContextRecordID to the given record, then defers to the request-based
    ''' overload, so both routes fetch the same way.
    ''' </summary>
    Public Shared Function LoadData( _
          ByVal provider As DorveTecWebServiceProvider, _
          ByVal contextRecordId As String) As RelationshipIndividualToIndividualAddForm2Data
      Dim req As DataFormLoadRequest = CreateLoadRequest(provider)
      req.ContextRecordID = contextRecordId
      Return LoadData(provider, req)
    End Function

    ''' <summary>
    ''' DataFormServices performs the fetch and produces the typed data object, which is returned as
    ''' is.
    ''' </summary>
    Public Shared Function LoadData( _
          ByVal provider As DorveTecWebServiceProvider, _
          ByVal request As DataFormLoadRequest) As RelationshipIndividualToIndividualAddForm2Data
      Return DataFormServices.GetFormData(Of RelationshipIndividualToIndividualAddForm2Data)(provider, request)
    End Function

  End Class

  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
  Public NotInheritable Class RelationshipIndividualToIndividualAddForm2Data
    Inherits AddFormData
    Public Sub New()
    End Sub

    ''' <summary>
    ''' A missing reply, or a reply without a DataFormItem, leaves every property at its initializer
    ''' value instead of throwing.
    ''' </summary>
    Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
      If (Not reply Is Nothing) AndAlso (Not reply.DataFormItem Is Nothing) Then
        Me.SetValues(reply.DataFormItem)
      End If
    End Sub

    Public Sub New(ByVal dfi As DataFormItem)
      Me.SetValues(dfi)
    End Sub

    ''' <summary>
    ''' Takes serialized form item text and routes it through SetValuesFromDataFormItem rather than
    ''' calling SetValues directly.
    ''' </summary>
    Public Sub New(ByVal dataFormItemXml As String)
      Me.SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

    Public Property CONSTITUENTNAME() As String
    Public Property RECIPROCALCONSTITUENTID() As Nullable(Of Guid)
    Public Property RECIPROCALTYPECODEID() As Nullable(Of Guid)
    Public Property RELATIONSHIPTYPECODEID() As Nullable(Of Guid)
    ''' <summary>
    ''' The initializers on these properties are what a property keeps whenever SetValues finds no
    ''' usable field for it; for example, PRIMARYSOFTCREDITMATCHFACTOR stays 100.
    ''' </summary>
    Public Property ISSPOUSE() As Nullable(Of Boolean) = False
    Public Property STARTDATE() As Nullable(Of DateTime)
    Public Property ENDDATE() As Nullable(Of DateTime)
    Public Property PRIMARYSOFTCREDITRELATIONSHIPEXISTS() As Nullable(Of Boolean) = False
    Public Property PRIMARYSOFTCREDITMATCHFACTOR() As Decimal = 100
    Public Property RECIPROCALSOFTCREDITRELATIONSHIPEXISTS() As Nullable(Of Boolean) = False
    Public Property RECIPROCALSOFTCREDITMATCHFACTOR() As Decimal = 100
    Public Property PRIMARYRECOGNITIONTYPECODEID() As Nullable(Of Guid)
    Public Property RECIPROCALRECOGNITIONTYPECODEID() As Nullable(Of Guid)
    Public Property CONSTITUENTBELONGSTOHOUSEHOLD() As Nullable(Of Boolean)
    Public Property CONSTITUENTHOUSEHOLDNAME() As String
    Public Property COPYCONTACTINFO() As Nullable(Of Boolean) = False
    Public Property HASSPOUSE() As Nullable(Of Boolean)
    Public Property SKIP_ADDING_SECURITYGROUPS() As Nullable(Of Boolean) = False
    Public Property KEYNAME() As String
    Public Property FIRSTNAME() As String
    Public Property SKIP_ADDING_SITES() As Nullable(Of Boolean) = False
    Public Property MEMBERSOFSAMEHOUSEHOLD() As Nullable(Of Boolean) = False
    Public Property CONSTITUENTTYPE() As Nullable(Of Integer)

    ''' <summary>
    ''' Ties this data object to RelationshipIndividualToIndividualAddForm2, so both report the same
    ''' spec identifier.
    ''' </summary>
    Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
      Get
        Return RelationshipIndividualToIndividualAddForm2.SpecId
      End Get
    End Property

    ''' <summary>
    ''' Save path; delegates to BuildDataFormItemForSave, which emits only the fields written there.
    ''' </summary>
    Public Overrides Function ToDataFormItem() As DataForms.DataFormItem
      Return BuildDataFormItemForSave()
    End Function

    ''' <summary>
    ''' Copies each known field from dfi into its matching property. A field that the lookup does
    ''' not yield leaves that property unchanged, so calling this on a partial item merges into the
    ''' current values rather than resetting them. A Nothing item is ignored.
    ''' </summary>
    Friend Sub SetValues(ByVal dfi As DataFormItem)
      If dfi Is Nothing Then
        Exit Sub
      End If

      Dim o As Object = Nothing
      Dim field As DataFormFieldValue = Nothing
      Dim sValue As String = Nothing

      sValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("CONSTITUENTNAME", sValue) Then
        Me.CONSTITUENTNAME = sValue
      End If

      ' gValue, bValue and sValue are reset before each lookup, so each property is assigned only
      ' from its own field's result.
      Dim gValue As Guid = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("RECIPROCALCONSTITUENTID", gValue) Then
        Me.RECIPROCALCONSTITUENTID = gValue
      End If

      gValue = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("RECIPROCALTYPECODEID", gValue) Then
        Me.RECIPROCALTYPECODEID = gValue
      End If

      gValue = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPTYPECODEID", gValue) Then
        Me.RELATIONSHIPTYPECODEID = gValue
      End If

      Dim bValue As Boolean = False
      If dfi.TryGetValueForPropertyAssignment("ISSPOUSE", bValue) Then
        Me.ISSPOUSE = bValue
      End If

      Dim dateValue As DateTime?
      If dfi.TryGetValueForPropertyAssignment("STARTDATE", dateValue) Then
        Me.STARTDATE = dateValue
      End If

      If dfi.TryGetValueForPropertyAssignment("ENDDATE", dateValue) Then
        Me.ENDDATE = dateValue
      End If

      bValue = False
      If dfi.TryGetValueForPropertyAssignment("PRIMARYSOFTCREDITRELATIONSHIPEXISTS", bValue) Then
        Me.PRIMARYSOFTCREDITRELATIONSHIPEXISTS = bValue
      End If

      o = Nothing
      field = Nothing
      ' The match factors are read through the raw field because the value may arrive as text or
      ' as a number. A String such as "75" goes through DataListStringValueToDec, and any other
      ' value is cast with CType to Decimal. Nothing or DBNull keeps the current value, which is
      ' 100 on a new instance.
      If dfi.TryGetValue("PRIMARYSOFTCREDITMATCHFACTOR", field) Then
        If Not field Is Nothing Then
          o = field.Value
          If (Not o Is Nothing AndAlso o IsNot DBNull.Value) Then
            If TypeOf o Is String Then
              Me.PRIMARYSOFTCREDITMATCHFACTOR = DataListUtility.DataListStringValueToDec(o)
            Else
              Me.PRIMARYSOFTCREDITMATCHFACTOR = CType(o, Decimal)
            End If
          End If
        End If
      End If

      bValue = False
      If dfi.TryGetValueForPropertyAssignment("RECIPROCALSOFTCREDITRELATIONSHIPEXISTS", bValue) Then
        Me.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS = bValue
      End If

      o = Nothing
      field = Nothing
      If dfi.TryGetValue("RECIPROCALSOFTCREDITMATCHFACTOR", field) Then
        If Not field Is Nothing Then
          o = field.Value
          If (Not o Is Nothing AndAlso o IsNot DBNull.Value) Then
            If TypeOf o Is String Then
              Me.RECIPROCALSOFTCREDITMATCHFACTOR = DataListUtility.DataListStringValueToDec(o)
            Else
              Me.RECIPROCALSOFTCREDITMATCHFACTOR = CType(o, Decimal)
            End If
          End If
        End If
      End If

      gValue = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("PRIMARYRECOGNITIONTYPECODEID", gValue) Then
        Me.PRIMARYRECOGNITIONTYPECODEID = gValue
      End If

      gValue = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("RECIPROCALRECOGNITIONTYPECODEID", gValue) Then
        Me.RECIPROCALRECOGNITIONTYPECODEID = gValue
      End If

      bValue = False
      If dfi.TryGetValueForPropertyAssignment("CONSTITUENTBELONGSTOHOUSEHOLD", bValue) Then
        Me.CONSTITUENTBELONGSTOHOUSEHOLD = bValue
      End If

      sValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("CONSTITUENTHOUSEHOLDNAME", sValue) Then
        Me.CONSTITUENTHOUSEHOLDNAME = sValue
      End If

      bValue = False
      If dfi.TryGetValueForPropertyAssignment("COPYCONTACTINFO", bValue) Then
        Me.COPYCONTACTINFO = bValue
      End If

      bValue = False
      If dfi.TryGetValueForPropertyAssignment("HASSPOUSE", bValue) Then
        Me.HASSPOUSE = bValue
      End If

      bValue = False
      If dfi.TryGetValueForPropertyAssignment("SKIP_ADDING_SECURITYGROUPS", bValue) Then
        Me.SKIP_ADDING_SECURITYGROUPS = bValue
      End If

      sValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("KEYNAME", sValue) Then
        Me.KEYNAME = sValue
      End If

      sValue = Nothing
      If dfi.TryGetValueForPropertyAssignment("FIRSTNAME", sValue) Then
        Me.FIRSTNAME = sValue
      End If

      bValue = False
      If dfi.TryGetValueForPropertyAssignment("SKIP_ADDING_SITES", bValue) Then
        Me.SKIP_ADDING_SITES = bValue
      End If

      bValue = False
      If dfi.TryGetValueForPropertyAssignment("MEMBERSOFSAMEHOUSEHOLD", bValue) Then
        Me.MEMBERSOFSAMEHOUSEHOLD = bValue
      End If

      o = Nothing
      field = Nothing
      ' Uses the same raw-field approach as the match factors, but strings are converted with
      ' DataListStringValueToInt and other values are assigned to the Integer? property directly.
      If dfi.TryGetValue("CONSTITUENTTYPE", field) Then
        If Not field Is Nothing Then
          o = field.Value
          If (Not o Is Nothing AndAlso o IsNot DBNull.Value) Then
            If TypeOf o Is String Then
              Me.CONSTITUENTTYPE = DataListUtility.DataListStringValueToInt(o)
            Else
              Me.CONSTITUENTTYPE = o
            End If
          End If
        End If
      End If

    End Sub

    ''' <summary>
    ''' Builds a new item from the current properties. CONSTITUENTNAME,
    ''' CONSTITUENTBELONGSTOHOUSEHOLD, CONSTITUENTHOUSEHOLDNAME, HASSPOUSE and CONSTITUENTTYPE are
    ''' loaded by SetValues but are not written here.
    ''' </summary>
    Private Function BuildDataFormItemForSave() As DataForms.DataFormItem
      Dim dfi As New DataForms.DataFormItem
      Dim o As Object = Nothing

      ' A Nullable property that has no value boxes to Nothing, and that Nothing is what
      ' SetValueIfNotNull receives.
      o = Me.RECIPROCALCONSTITUENTID
      dfi.SetValueIfNotNull("RECIPROCALCONSTITUENTID", o)

      o = Me.RECIPROCALTYPECODEID
      dfi.SetValueIfNotNull("RECIPROCALTYPECODEID", o)

      o = Me.RELATIONSHIPTYPECODEID
      dfi.SetValueIfNotNull("RELATIONSHIPTYPECODEID", o)

      o = Me.ISSPOUSE
      dfi.SetValueIfNotNull("ISSPOUSE", o)

      o = Me.STARTDATE
      dfi.SetValueIfNotNull("STARTDATE", o)

      o = Me.ENDDATE
      dfi.SetValueIfNotNull("ENDDATE", o)

      o = Me.PRIMARYSOFTCREDITRELATIONSHIPEXISTS
      dfi.SetValueIfNotNull("PRIMARYSOFTCREDITRELATIONSHIPEXISTS", o)

      ' PRIMARYSOFTCREDITMATCHFACTOR is a plain Decimal, so it always boxes to a number, 100
      ' unless it was changed.
      o = Me.PRIMARYSOFTCREDITMATCHFACTOR
      dfi.SetValueIfNotNull("PRIMARYSOFTCREDITMATCHFACTOR", o)

      o = Me.RECIPROCALSOFTCREDITRELATIONSHIPEXISTS
      dfi.SetValueIfNotNull("RECIPROCALSOFTCREDITRELATIONSHIPEXISTS", o)

      o = Me.RECIPROCALSOFTCREDITMATCHFACTOR
      dfi.SetValueIfNotNull("RECIPROCALSOFTCREDITMATCHFACTOR", o)

      o = Me.PRIMARYRECOGNITIONTYPECODEID
      dfi.SetValueIfNotNull("PRIMARYRECOGNITIONTYPECODEID", o)

      o = Me.RECIPROCALRECOGNITIONTYPECODEID
      dfi.SetValueIfNotNull("RECIPROCALRECOGNITIONTYPECODEID", o)

      o = Me.COPYCONTACTINFO
      dfi.SetValueIfNotNull("COPYCONTACTINFO", o)

      o = Me.SKIP_ADDING_SECURITYGROUPS
      dfi.SetValueIfNotNull("SKIP_ADDING_SECURITYGROUPS", o)

      o = Me.KEYNAME
      dfi.SetValueIfNotNull("KEYNAME", o)

      o = Me.FIRSTNAME
      dfi.SetValueIfNotNull("FIRSTNAME", o)

      o = Me.SKIP_ADDING_SITES
      dfi.SetValueIfNotNull("SKIP_ADDING_SITES", o)

      o = Me.MEMBERSOFSAMEHOUSEHOLD
      dfi.SetValueIfNotNull("MEMBERSOFSAMEHOUSEHOLD", o)

      Return dfi
    End Function

    ''' <summary>
    ''' Override that funnels into SetValues, so every loading route shares one field mapping.
    ''' </summary>
    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataForms.DataFormItem)
      Me.SetValues(dataFormItem)
    End Sub

  End Class
End Namespace
