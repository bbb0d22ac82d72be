' Holds the field values of a correspondence process edit form and converts them to and from the
' DataFormItem name/value bag used by the web API. Loading goes through SetValues, reached from
' the reply and DataFormItem constructors or from SetValuesFromDataFormItem, and copies only the
' fields present in the item. Saving goes through ToDataFormItem, which calls
' BuildDataFormItemForSave to write fields back under the same names. Three nested item classes
' convert the rows of the repeating collections the same way, and the parent calls their SetValues
' and BuildDataFormItemForSave once per row. Nullable and reference members start as Nothing and
' stay so until a load or a caller sets them.
Option Explicit On

Imports System
Imports System.Collections
Imports System.Collections.Generic

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.CorrespondenceProcess
  ''' <summary>
  ''' Sealed form data class; the base EditFormData takes the record ID in its constructor and
  ''' supplies the string overload of SetValuesFromDataFormItem used by the XML constructor.
  ''' </summary>
  <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
  Public NotInheritable Class CorrespondenceProcessEditForm3Data
    Inherits EditFormData

#Region "Data Properties"

    ''' <summary>
    ''' Text fields stay Nothing when the loaded item lacks them, and that Nothing is what
    ''' BuildDataFormItemForSave passes to SetValueIfNotNull for them.
    ''' </summary>
    Public Property NAME As String
    Public Property DESCRIPTION As String

    ''' <summary>
    ''' A Nullable with no value boxes to Nothing when assigned to an Object, so an unset Nullable
    ''' property reaches SetValueIfNotNull on save as Nothing, not as a default like Guid.Empty or
    ''' False.
    ''' </summary>
    Public Property IDSETREGISTERID As Nullable(Of Guid)
    Public Property LETTERFILECHANGED As Nullable(Of Boolean)
    ''' <summary>
    ''' Raw file content; on load a String value is turned into bytes by
    ''' DataListUtility.DataListStringValueToByteArray and any other non-DBNull value is cast
    ''' straight to Byte().
    ''' </summary>
    Public Property LETTERFILE As Byte()
    Public Property LETTERFILENAME As String
    Public Property DISPLAYEDLETTERFILENAME As String
    Public Property LABELFILECHANGED As Nullable(Of Boolean)
    Public Property LABELFILE As Byte()
    Public Property LABELFILENAME As String
    Public Property DISPLAYEDLABELFILENAME As String
    Public Property QUERYVIEWID As Nullable(Of Guid)
    Public Property UPDATECONSTITUENTRECORD As Nullable(Of Boolean)
    ''' <summary>
    ''' Loaded alongside CORRESPONDENCECODEID, but only CORRESPONDENCECODEID is written by
    ''' BuildDataFormItemForSave, so a change here does not reach the saved item.
    ''' </summary>
    Public Property CORRESPONDENCECODEIDONLOAD As Nullable(Of Guid)
    Public Property CORRESPONDENCECODEID As Nullable(Of Guid)
    Public Property COMMENTS As String
    Public Property CREATEOUTPUTIDSET As Nullable(Of Boolean)
    Public Property OUTPUTIDSETNAME As String
    Public Property OVERWRITEOUTPUTIDSET As Nullable(Of Boolean)
    ''' <summary>
    ''' CONSTITUENTRECORDTYPEID, CONSTITUENTID, DATALISTIDS, QUERYID, QUERYTYPE, OWNERID and
    ''' BUSINESSPROCESSPARAMETERSETID are read by SetValues but not written by
    ''' BuildDataFormItemForSave.
    ''' </summary>
    Public Property CONSTITUENTRECORDTYPEID As Nullable(Of Guid)
    Public Property CONSTITUENTID As Nullable(Of Guid)
    ''' <summary>
    ''' Public field, not a property; each load that finds the collection replaces it with a freshly
    ''' built array rather than appending to the old one.
    ''' </summary>
    Public DATALISTIDS As DATALISTIDS_DATAITEM()
    Public Property QUERYID As Nullable(Of Guid)
    Public Property QUERYTYPE As String
    Public Property OWNERID As Nullable(Of Guid)
    ''' <summary>
    ''' Not Nullable, so a new instance holds Today (0), and on save it always boxes to a
    ''' non-Nothing value and is passed on even if never loaded.
    ''' </summary>
    Public Property EXCLUSIONDATETYPECODE As EXCLUSIONDATETYPECODEVALUES
    Public Property EXCLUSIONASOFDATE As Nullable(Of DateTime)
    Public Property EXCLUDEDECEASED As Nullable(Of Boolean)
    Public Property EXCLUDEINACTIVE As Nullable(Of Boolean)
    Public Property BUSINESSPROCESSPARAMETERSETID As Nullable(Of Guid)
    ''' <summary>
    ''' EXCLUSIONS is converted row by row on save; REQUIREDEXCLUSIONS is filled on load only and
    ''' has no save step in BuildDataFormItemForSave.
    ''' </summary>
    Public EXCLUSIONS As EXCLUSIONS_DATAITEM()
    Public REQUIREDEXCLUSIONS As REQUIREDEXCLUSIONS_DATAITEM()
    Public Property CUSTOMPARAMETERDATAFORMITEM As String
    Public Property HOUSEHOLDSINGLEMAIL As Nullable(Of Boolean)
    Public Property EXPORTDEFINITIONID As Nullable(Of Guid)
    Public Property SITEID As Nullable(Of Guid)


    Public Sub New()
      ' Casting Nothing to String picks the base constructor's String overload, so the instance
      ' starts with no record ID.
      MyBase.New(DirectCast(Nothing, String))
    End Sub

    ''' <summary>
    ''' The record ID comes from the request, so request must not be Nothing; a Nothing reply or a
    ''' reply without a DataFormItem leaves every field at its default.
    ''' </summary>
    Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
      MyBase.New(request.RecordID)

      If reply IsNot Nothing AndAlso (reply.DataFormItem IsNot Nothing) Then
        SetValues(reply.DataFormItem)
      End If
    End Sub

    ''' <summary>
    ''' No explicit MyBase.New call, so the base parameterless constructor runs first; a Nothing
    ''' item yields an empty instance instead of failing inside SetValues.
    ''' </summary>
    Public Sub New(ByVal dfi As DataFormItem)
      If dfi IsNot Nothing Then
        SetValues(dfi)
      End If
    End Sub

    Public Sub New(ByVal dataFormItemXml As String)
      ' The XML string is handed to the base class unparsed; this class only handles the
      ' DataFormItem form of the data.
      MyBase.SetValuesFromDataFormItem(dataFormItemXml)
    End Sub


#End Region

#Region "Sub-Collection Types"

    ''' <summary>
    ''' One row of the DATALISTIDS collection, built by the parent's SetValues from each child
    ''' DataFormItem.
    ''' </summary>
    Public NotInheritable Class DATALISTIDS_DATAITEM
      Public Property QUERYID As Nullable(Of Guid)
      Public Property DATALISTID As Nullable(Of Guid)
      Public Property HASPARAMETERS As Nullable(Of Boolean)


      ''' <summary>
      ''' Each field is assigned only when the child item supplies it, so a row missing DATALISTID
      ''' keeps DATALISTID as Nothing rather than Guid.Empty.
      ''' </summary>
      Friend Sub SetValues(ByVal dfi As DataFormItem)
        Dim fieldValue As DataFormFieldValue = Nothing
        Dim valueArray As Object = Nothing

        Dim valueGuid As Guid = Nothing
        fieldValue = Nothing
        Dim valueString As String = Nothing

        ' The temporary is reset before each lookup so a value from the previous field can never
        ' be assigned to this one.
        valueGuid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("QUERYID", valueGuid) Then
          Me.QUERYID = valueGuid
        End If
        valueGuid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("DATALISTID", valueGuid) Then
          Me.DATALISTID = valueGuid
        End If
        Dim valueBoolean As Boolean = Nothing
        valueBoolean = False
        If dfi.TryGetValueForPropertyAssignment("HASPARAMETERS", valueBoolean) Then
          Me.HASPARAMETERS = valueBoolean
        End If

      End Sub

      ''' <summary>
      ''' Builds a standalone child item with the same field names that SetValues reads, so a row
      ''' loaded and saved unchanged keeps its names and values.
      ''' </summary>
      Friend Function BuildDataFormItemForSave() As DataFormItem
        Dim save As DataFormItem = New DataFormItem
        Dim valueToSave As Object = Nothing

        valueToSave = Me.QUERYID
        save.SetValueIfNotNull("QUERYID", valueToSave)
        valueToSave = Me.DATALISTID
        save.SetValueIfNotNull("DATALISTID", valueToSave)
        valueToSave = Me.HASPARAMETERS
        save.SetValueIfNotNull("HASPARAMETERS", valueToSave)

        Return save
      End Function
    End Class

    ''' <summary>
    ''' One row of the EXCLUSIONS collection; unlike the other row types, the parent writes these
    ''' rows back on save.
    ''' </summary>
    Public NotInheritable Class EXCLUSIONS_DATAITEM
      Public Property ID As Nullable(Of Guid)
      Public Property SOLICITCODEID As Nullable(Of Guid)


      Friend Sub SetValues(ByVal dfi As DataFormItem)
        Dim fieldValue As DataFormFieldValue = Nothing
        Dim valueArray As Object = Nothing

        Dim valueGuid As Guid = Nothing
        fieldValue = Nothing
        Dim valueString As String = Nothing

        valueGuid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("ID", valueGuid) Then
          Me.ID = valueGuid
        End If
        valueGuid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("SOLICITCODEID", valueGuid) Then
          Me.SOLICITCODEID = valueGuid
        End If

      End Sub

      Friend Function BuildDataFormItemForSave() As DataFormItem
        Dim save As DataFormItem = New DataFormItem
        Dim valueToSave As Object = Nothing

        valueToSave = Me.ID
        save.SetValueIfNotNull("ID", valueToSave)
        valueToSave = Me.SOLICITCODEID
        save.SetValueIfNotNull("SOLICITCODEID", valueToSave)

        Return save
      End Function
    End Class

    ''' <summary>
    ''' Same shape as EXCLUSIONS_DATAITEM, but the parent only loads these rows and never calls
    ''' BuildDataFormItemForSave on them.
    ''' </summary>
    Public NotInheritable Class REQUIREDEXCLUSIONS_DATAITEM
      Public Property ID As Nullable(Of Guid)
      Public Property SOLICITCODEID As Nullable(Of Guid)


      Friend Sub SetValues(ByVal dfi As DataFormItem)
        Dim fieldValue As DataFormFieldValue = Nothing
        Dim valueArray As Object = Nothing

        Dim valueGuid As Guid = Nothing
        fieldValue = Nothing
        Dim valueString As String = Nothing

        valueGuid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("ID", valueGuid) Then
          Me.ID = valueGuid
        End If
        valueGuid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("SOLICITCODEID", valueGuid) Then
          Me.SOLICITCODEID = valueGuid
        End If

      End Sub

      Friend Function BuildDataFormItemForSave() As DataFormItem
        Dim save As DataFormItem = New DataFormItem
        Dim valueToSave As Object = Nothing

        valueToSave = Me.ID
        save.SetValueIfNotNull("ID", valueToSave)
        valueToSave = Me.SOLICITCODEID
        save.SetValueIfNotNull("SOLICITCODEID", valueToSave)

        Return save
      End Function
    End Class


    ''' <summary>
    ''' Backed by Integer with implicit values, so Today is 0 and Specific_Date is 1; the loaded
    ''' byte code maps onto these numbers.
    ''' </summary>
    Public Enum EXCLUSIONDATETYPECODEVALUES As Integer
      Today
      Specific_Date
    End Enum

#End Region

#Region "Methods"

    ''' <summary>
    ''' Links this data class to the SpecId of the CorrespondenceProcessEditForm3 class, identifying
    ''' which form definition the values belong to.
    ''' </summary>
    Public Overrides ReadOnly Property DataFormInstanceID() As Guid
      Get
        Return CorrespondenceProcessEditForm3.SpecId
      End Get
    End Property

    ''' <summary>
    ''' Save entry point required by EditFormData; all the conversion work sits in the private
    ''' BuildDataFormItemForSave.
    ''' </summary>
    Public Overrides Function ToDataFormItem() As DataFormItem
      Return Me.BuildDataFormItemForSave()
    End Function

    ''' <summary>
    ''' Walks the fields in a fixed order and assigns each one only when the item holds it, so
    ''' absent fields keep whatever value the instance already had; dfi must not be Nothing, since
    ''' the first lookup calls a method on it.
    ''' </summary>
    Friend Sub SetValues(ByVal dfi As DataFormItem)
      Dim fieldValue As DataFormFieldValue = Nothing
      Dim valueArray As Object = Nothing

      Dim valueGuid As Guid = Nothing
      fieldValue = Nothing
      Dim valueString As String = Nothing

      valueString = Nothing
      If dfi.TryGetValueForPropertyAssignment("NAME", valueString) Then
        Me.NAME = valueString
      End If
      valueString = Nothing
      If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", valueString) Then
        Me.DESCRIPTION = valueString
      End If
      valueGuid = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("IDSETREGISTERID", valueGuid) Then
        Me.IDSETREGISTERID = valueGuid
      End If
      ' The Boolean temporary is reset to False before every lookup, matching the Guid.Empty and
      ' Nothing resets used for the other types.
      Dim valueBoolean As Boolean = Nothing
      valueBoolean = False
      If dfi.TryGetValueForPropertyAssignment("LETTERFILECHANGED", valueBoolean) Then
        Me.LETTERFILECHANGED = valueBoolean
      End If
      valueArray = Nothing
      fieldValue = Nothing
      ' Binary fields use TryGetValue on the raw field value rather than the typed helper, because
      ' the value may arrive either as a String or as a Byte array.
      If dfi.TryGetValue("LETTERFILE", fieldValue) Then
        If fieldValue IsNot Nothing Then
          valueArray = fieldValue.Value
          If valueArray IsNot Nothing Then
            ' DBNull is skipped so that a database null leaves the property unchanged rather than
            ' failing the Byte() cast.
            If Not TypeOf (valueArray) Is DBNull Then
              If (TypeOf (valueArray) Is String) Then
                Me.LETTERFILE = DataListUtility.DataListStringValueToByteArray(CType(valueArray, String))
              Else
                Me.LETTERFILE = CType(valueArray, Byte())
              End If

            End If
          End If
        End If
      End If
      valueString = Nothing
      If dfi.TryGetValueForPropertyAssignment("LETTERFILENAME", valueString) Then
        Me.LETTERFILENAME = valueString
      End If
      valueString = Nothing
      If dfi.TryGetValueForPropertyAssignment("DISPLAYEDLETTERFILENAME", valueString) Then
        Me.DISPLAYEDLETTERFILENAME = valueString
      End If
      valueBoolean = False
      If dfi.TryGetValueForPropertyAssignment("LABELFILECHANGED", valueBoolean) Then
        Me.LABELFILECHANGED = valueBoolean
      End If
      valueArray = Nothing
      fieldValue = Nothing
      ' Same handling as LETTERFILE: a String is converted through DataListUtility, any other
      ' value is cast, and DBNull leaves LABELFILE as it was.
      If dfi.TryGetValue("LABELFILE", fieldValue) Then
        If fieldValue IsNot Nothing Then
          valueArray = fieldValue.Value
          If valueArray IsNot Nothing Then
            If Not TypeOf (valueArray) Is DBNull Then
              If (TypeOf (valueArray) Is String) Then
                Me.LABELFILE = DataListUtility.DataListStringValueToByteArray(CType(valueArray, String))
              Else
                Me.LABELFILE = CType(valueArray, Byte())
              End If

            End If
          End If
        End If
      End If
      valueString = Nothing
      If dfi.TryGetValueForPropertyAssignment("LABELFILENAME", valueString) Then
        Me.LABELFILENAME = valueString
      End If
      valueString = Nothing
      If dfi.TryGetValueForPropertyAssignment("DISPLAYEDLABELFILENAME", valueString) Then
        Me.DISPLAYEDLABELFILENAME = valueString
      End If
      valueGuid = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("QUERYVIEWID", valueGuid) Then
        Me.QUERYVIEWID = valueGuid
      End If
      valueBoolean = False
      If dfi.TryGetValueForPropertyAssignment("UPDATECONSTITUENTRECORD", valueBoolean) Then
        Me.UPDATECONSTITUENTRECORD = valueBoolean
      End If
      valueGuid = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("CORRESPONDENCECODEIDONLOAD", valueGuid) Then
        Me.CORRESPONDENCECODEIDONLOAD = valueGuid
      End If
      valueGuid = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("CORRESPONDENCECODEID", valueGuid) Then
        Me.CORRESPONDENCECODEID = valueGuid
      End If
      valueString = Nothing
      If dfi.TryGetValueForPropertyAssignment("COMMENTS", valueString) Then
        Me.COMMENTS = valueString
      End If
      valueBoolean = False
      If dfi.TryGetValueForPropertyAssignment("CREATEOUTPUTIDSET", valueBoolean) Then
        Me.CREATEOUTPUTIDSET = valueBoolean
      End If
      valueString = Nothing
      If dfi.TryGetValueForPropertyAssignment("OUTPUTIDSETNAME", valueString) Then
        Me.OUTPUTIDSETNAME = valueString
      End If
      valueBoolean = False
      If dfi.TryGetValueForPropertyAssignment("OVERWRITEOUTPUTIDSET", valueBoolean) Then
        Me.OVERWRITEOUTPUTIDSET = valueBoolean
      End If
      valueGuid = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("CONSTITUENTRECORDTYPEID", valueGuid) Then
        Me.CONSTITUENTRECORDTYPEID = valueGuid
      End If
      valueGuid = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("CONSTITUENTID", valueGuid) Then
        Me.CONSTITUENTID = valueGuid
      End If
      valueArray = Nothing
      fieldValue = Nothing
      ' A collection field holds an object whose Items are child DataFormItems; each child becomes
      ' one typed row, and an absent, DBNull or Items-less field leaves DATALISTIDS unchanged.
      If dfi.TryGetValue("DATALISTIDS", fieldValue) Then
        If fieldValue IsNot Nothing Then
          valueArray = fieldValue.Value
          If valueArray IsNot Nothing Then
            If Not TypeOf (valueArray) Is DBNull Then
              ' Items is read through late binding on an Object, so a value without an Items
              ' member fails here at run time rather than at compile time.
              valueArray = valueArray.Items
              If valueArray IsNot Nothing Then
                Dim tempList As List(Of DATALISTIDS_DATAITEM) = New List(Of DATALISTIDS_DATAITEM)
                For Each dfi2 As DataFormItem In CType(valueArray, IEnumerable)
                  Dim ci As DATALISTIDS_DATAITEM = New DATALISTIDS_DATAITEM
                  ci.SetValues(dfi2)
                  tempList.Add(ci)
                Next
                ' The list is copied into an array because the public field is array-typed; an
                ' empty Items collection produces an empty array, not Nothing.
                valueArray = tempList.ToArray()
                Me.DATALISTIDS = CType(valueArray, DATALISTIDS_DATAITEM())
              End If
            End If
          End If
        End If
      End If
      valueGuid = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("QUERYID", valueGuid) Then
        Me.QUERYID = valueGuid
      End If
      valueString = Nothing
      If dfi.TryGetValueForPropertyAssignment("QUERYTYPE", valueString) Then
        Me.QUERYTYPE = valueString
      End If
      valueGuid = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("OWNERID", valueGuid) Then
        Me.OWNERID = valueGuid
      End If
      ' The code arrives as a Byte and is cast to the enum, so for example a stored 1 becomes
      ' Specific_Date and 0 becomes Today; a missing field leaves the current enum value.
      Dim valueByte As Byte = Nothing
      valueByte = 0
      If dfi.TryGetValueForPropertyAssignment("EXCLUSIONDATETYPECODE", valueByte) Then
        Me.EXCLUSIONDATETYPECODE = CType(valueByte, EXCLUSIONDATETYPECODEVALUES)
      End If
      ' Declared Nullable so a date field holding no date can be assigned without a conversion
      ' error.
      Dim valueNullableOfDateTime As Nullable(Of DateTime) = Nothing
      If dfi.TryGetValueForPropertyAssignment("EXCLUSIONASOFDATE", valueNullableOfDateTime) Then
        Me.EXCLUSIONASOFDATE = valueNullableOfDateTime
      End If
      valueBoolean = False
      If dfi.TryGetValueForPropertyAssignment("EXCLUDEDECEASED", valueBoolean) Then
        Me.EXCLUDEDECEASED = valueBoolean
      End If
      valueBoolean = False
      If dfi.TryGetValueForPropertyAssignment("EXCLUDEINACTIVE", valueBoolean) Then
        Me.EXCLUDEINACTIVE = valueBoolean
      End If
      valueGuid = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("BUSINESSPROCESSPARAMETERSETID", valueGuid) Then
        Me.BUSINESSPROCESSPARAMETERSETID = valueGuid
      End If
      valueArray = Nothing
      fieldValue = Nothing
      ' Same row-by-row build as DATALISTIDS, producing EXCLUSIONS_DATAITEM rows in the order the
      ' child items appear.
      If dfi.TryGetValue("EXCLUSIONS", fieldValue) Then
        If fieldValue IsNot Nothing Then
          valueArray = fieldValue.Value
          If valueArray IsNot Nothing Then
            If Not TypeOf (valueArray) Is DBNull Then
              valueArray = valueArray.Items
              If valueArray IsNot Nothing Then
                Dim tempList As List(Of EXCLUSIONS_DATAITEM) = New List(Of EXCLUSIONS_DATAITEM)
                For Each dfi2 As DataFormItem In CType(valueArray, IEnumerable)
                  Dim ci As EXCLUSIONS_DATAITEM = New EXCLUSIONS_DATAITEM
                  ci.SetValues(dfi2)
                  tempList.Add(ci)
                Next
                valueArray = tempList.ToArray()
                Me.EXCLUSIONS = CType(valueArray, EXCLUSIONS_DATAITEM())
              End If
            End If
          End If
        End If
      End If
      valueArray = Nothing
      fieldValue = Nothing
      ' Builds REQUIREDEXCLUSIONS the same way; these rows are kept apart from EXCLUSIONS and are
      ' not merged into it.
      If dfi.TryGetValue("REQUIREDEXCLUSIONS", fieldValue) Then
        If fieldValue IsNot Nothing Then
          valueArray = fieldValue.Value
          If valueArray IsNot Nothing Then
            If Not TypeOf (valueArray) Is DBNull Then
              valueArray = valueArray.Items
              If valueArray IsNot Nothing Then
                Dim tempList As List(Of REQUIREDEXCLUSIONS_DATAITEM) = New List(Of REQUIREDEXCLUSIONS_DATAITEM)
                For Each dfi2 As DataFormItem In CType(valueArray, IEnumerable)
                  Dim ci As REQUIREDEXCLUSIONS_DATAITEM = New REQUIREDEXCLUSIONS_DATAITEM
                  ci.SetValues(dfi2)
                  tempList.Add(ci)
                Next
                valueArray = tempList.ToArray()
                Me.REQUIREDEXCLUSIONS = CType(valueArray, REQUIREDEXCLUSIONS_DATAITEM())
              End If
            End If
          End If
        End If
      End If
      valueString = Nothing
      If dfi.TryGetValueForPropertyAssignment("CUSTOMPARAMETERDATAFORMITEM", valueString) Then
        Me.CUSTOMPARAMETERDATAFORMITEM = valueString
      End If
      valueBoolean = False
      If dfi.TryGetValueForPropertyAssignment("HOUSEHOLDSINGLEMAIL", valueBoolean) Then
        Me.HOUSEHOLDSINGLEMAIL = valueBoolean
      End If
      valueGuid = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("EXPORTDEFINITIONID", valueGuid) Then
        Me.EXPORTDEFINITIONID = valueGuid
      End If
      valueGuid = Guid.Empty
      If dfi.TryGetValueForPropertyAssignment("SITEID", valueGuid) Then
        Me.SITEID = valueGuid
      End If
    End Sub

    ''' <summary>
    ''' Writes the fields in a fixed order under the names SetValues reads; several loaded fields
    ''' are not written here, so a load-then-save round trip does not carry them back.
    ''' </summary>
    Private Function BuildDataFormItemForSave() As DataFormItem
      Dim save As DataFormItem = New DataFormItem
      Dim valueToSave As Object = Nothing

      valueToSave = Me.NAME
      save.SetValueIfNotNull("NAME", valueToSave)
      valueToSave = Me.DESCRIPTION
      save.SetValueIfNotNull("DESCRIPTION", valueToSave)
      valueToSave = Me.IDSETREGISTERID
      save.SetValueIfNotNull("IDSETREGISTERID", valueToSave)
      valueToSave = Me.LETTERFILECHANGED
      save.SetValueIfNotNull("LETTERFILECHANGED", valueToSave)
      valueToSave = Me.LETTERFILE
      save.SetValueIfNotNull("LETTERFILE", valueToSave)
      valueToSave = Me.LETTERFILENAME
      save.SetValueIfNotNull("LETTERFILENAME", valueToSave)
      valueToSave = Me.DISPLAYEDLETTERFILENAME
      save.SetValueIfNotNull("DISPLAYEDLETTERFILENAME", valueToSave)
      valueToSave = Me.LABELFILECHANGED
      save.SetValueIfNotNull("LABELFILECHANGED", valueToSave)
      valueToSave = Me.LABELFILE
      save.SetValueIfNotNull("LABELFILE", valueToSave)
      valueToSave = Me.LABELFILENAME
      save.SetValueIfNotNull("LABELFILENAME", valueToSave)
      valueToSave = Me.DISPLAYEDLABELFILENAME
      save.SetValueIfNotNull("DISPLAYEDLABELFILENAME", valueToSave)
      valueToSave = Me.QUERYVIEWID
      save.SetValueIfNotNull("QUERYVIEWID", valueToSave)
      valueToSave = Me.UPDATECONSTITUENTRECORD
      save.SetValueIfNotNull("UPDATECONSTITUENTRECORD", valueToSave)
      valueToSave = Me.CORRESPONDENCECODEID
      save.SetValueIfNotNull("CORRESPONDENCECODEID", valueToSave)
      valueToSave = Me.COMMENTS
      save.SetValueIfNotNull("COMMENTS", valueToSave)
      valueToSave = Me.CREATEOUTPUTIDSET
      save.SetValueIfNotNull("CREATEOUTPUTIDSET", valueToSave)
      valueToSave = Me.OUTPUTIDSETNAME
      save.SetValueIfNotNull("OUTPUTIDSETNAME", valueToSave)
      valueToSave = Me.OVERWRITEOUTPUTIDSET
      save.SetValueIfNotNull("OVERWRITEOUTPUTIDSET", valueToSave)
      ' The enum boxes to its underlying Integer enum value, for example Specific_Date as 1, and
      ' is passed on whether or not it was ever loaded.
      valueToSave = Me.EXCLUSIONDATETYPECODE
      save.SetValueIfNotNull("EXCLUSIONDATETYPECODE", valueToSave)
      valueToSave = Me.EXCLUSIONASOFDATE
      save.SetValueIfNotNull("EXCLUSIONASOFDATE", valueToSave)
      valueToSave = Me.EXCLUDEDECEASED
      save.SetValueIfNotNull("EXCLUDEDECEASED", valueToSave)
      valueToSave = Me.EXCLUDEINACTIVE
      save.SetValueIfNotNull("EXCLUDEINACTIVE", valueToSave)
      ' Each EXCLUSIONS row is turned into its own DataFormItem and the resulting array replaces
      ' the typed array in valueToSave.
      valueToSave = Me.EXCLUSIONS
      ' When EXCLUSIONS is Nothing this block is skipped and Nothing goes straight to
      ' SetValueIfNotNull; an empty array gives an empty DataFormItem array.
      If valueToSave IsNot Nothing AndAlso (Not TypeOf (valueToSave) Is DBNull) Then
        Dim saveitemsList As List(Of DataFormItem) = New List(Of DataFormItem)
        Dim saveitem As DataFormItem
        For Each dbjValue As EXCLUSIONS_DATAITEM In CType(valueToSave, System.Collections.IEnumerable)
          saveitem = dbjValue.BuildDataFormItemForSave
          saveitemsList.Add(saveitem)
        Next
        valueToSave = saveitemsList.ToArray
      End If
      save.SetValueIfNotNull("EXCLUSIONS", valueToSave)
      valueToSave = Me.CUSTOMPARAMETERDATAFORMITEM
      save.SetValueIfNotNull("CUSTOMPARAMETERDATAFORMITEM", valueToSave)
      valueToSave = Me.HOUSEHOLDSINGLEMAIL
      save.SetValueIfNotNull("HOUSEHOLDSINGLEMAIL", valueToSave)
      valueToSave = Me.EXPORTDEFINITIONID
      save.SetValueIfNotNull("EXPORTDEFINITIONID", valueToSave)
      valueToSave = Me.SITEID
      save.SetValueIfNotNull("SITEID", valueToSave)

      Return save
    End Function

    ''' <summary>
    ''' Loads from an existing DataFormItem into this instance; unlike the constructors it does not
    ''' check for Nothing before calling SetValues.
    ''' </summary>
    Public Overloads Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
      Me.SetValues(dataFormItem)
    End Sub

#End Region

  End Class
End Namespace
