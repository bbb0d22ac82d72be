' Defines the typed row classes behind this add form's collection fields, and the bridge between
' those rows and the generic DataFormItem. Each nested row class reads its properties out of a
' DataFormItem in SetValues and writes them into a new DataFormItem in BuildDataFormItemForSave.
' Both methods use the same field-name strings, so a row can be loaded, saved and loaded again.
' Simple types go through TryGetValueForPropertyAssignment. MonthDay, HourMinute and integer
' fields are unpacked by hand because they may arrive either as a string or as a typed value.
Option Strict On
Option Explicit On

Imports Eltelix.DorveTec.DataList.DataListBuilder
Imports Eltelix.DorveTec.WebApi.XmlTypes
Imports System

Namespace AddForms.Constituent

  Partial Public NotInheritable Class ConstituentBatchRowCommitAddForm3Data
    Inherits Eltelix.DorveTec.WebAPI.AddFormData

    ''' <summary>
    ''' Used when a generic DataFormItem must fill this form; it adds no logic and forwards the
    ''' whole item to SetValues, so any field handling lives there.
    ''' </summary>
    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
      SetValues(dataFormItem)
    End Sub

#Region " Table Data Item Classes "

#Region " Table Data Item Class: PHONES_DATAITEM "

    ''' <summary>
    ''' Row type for the PHONES collection. It mixes plain nullable fields with MonthDay and
    ''' HourMinute values, which need the string-or-typed handling in SetValues and ToStorageString
    ''' on save.
    ''' </summary>
    Public NotInheritable Class PHONES_DATAITEM

      Public Property ID As Guid?
      Public Property PHONETYPECODEID As Guid?
      Public Property [NUMBER] As String
      Public Property COUNTRYID As Guid?
      Public Property ISPRIMARY As Boolean?
      ''' <summary>
      ''' Starts from the value converted from the string "0000" rather than being left unset. It
      ''' keeps that value whenever SetValues finds no usable entry, so BuildDataFormItemForSave can
      ''' call ToStorageString on it without a prior load.
      ''' </summary>
      Public Property SEASONALSTARTDATE As MonthDay = CType("0000", MonthDay)
      Public Property SEASONALENDDATE As MonthDay = CType("0000", MonthDay)
      Public Property SEQUENCE As Integer?
      Public Property STARTTIME As HourMinute
      Public Property ENDTIME As HourMinute
      Public Property STARTDATE As DateTime?

      ''' <summary>
      ''' Copies each field found in the form item into the matching property. A field that is
      ''' missing, or whose lookup fails, leaves the property at its current value rather than
      ''' clearing it. Calling this on an already filled row therefore merges values instead of
      ''' replacing the row.
      ''' </summary>
      Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        Dim ul As Boolean
        Dim udt As DateTime?
        Dim dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue
        Dim uo As Object = Nothing
        Dim ust As String
        Dim ug As Guid
        Dim uMonthDay As MonthDay
        Dim uHourMinute As HourMinute
        Dim [uInteger] As Integer?

        dffv = Nothing

        ust = Nothing
        ' Resetting before each lookup keeps the previous field's identifier from lingering in the
        ' shared variable.
        ug = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("ID", ug) Then
          Me.ID = ug
        End If

        ug = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("PHONETYPECODEID", ug) Then
          Me.PHONETYPECODEID = ug
        End If

        ust = Nothing
        ' The string field uses the same reset-then-try pattern with its own variable, so a failed
        ' lookup leaves NUMBER untouched instead of writing Nothing.
        If dfi.TryGetValueForPropertyAssignment("NUMBER", ust) Then
          Me.[NUMBER] = ust
        End If

        ug = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("COUNTRYID", ug) Then
          Me.COUNTRYID = ug
        End If

        ' ISPRIMARY is assigned only on a successful lookup, so on a fresh row it stays Nothing
        ' when the field is absent, not the False the local starts from.
        ul = False
        If dfi.TryGetValueForPropertyAssignment("ISPRIMARY", ul) Then
          Me.ISPRIMARY = ul
        End If

        ' MonthDay is not read with TryGetValueForPropertyAssignment. The raw field value is
        ' fetched and converted by hand, because it can arrive either as text or as a MonthDay
        ' instance.
        uo = Nothing
        dffv = Nothing
        If dfi.TryGetValue("SEASONALSTARTDATE", dffv) Then
          If dffv IsNot Nothing Then
            uo = dffv.Value
            ' Nothing and DBNull both count as no value here, and in both cases the initializer's
            ' value, or an earlier loaded one, is kept.
            If uo IsNot Nothing AndAlso uo IsNot System.DBNull.Value Then
              ' A string value is parsed with the data-list converter and any other object is cast
              ' directly, so a value of some third type raises an invalid-cast exception rather
              ' than being ignored.
              If TypeOf (uo) Is String Then
                Me.SEASONALSTARTDATE = DataListUtility.DataListStringValueToMonthDay(CType(uo, String))
              Else
                Me.SEASONALSTARTDATE = CType(uo, MonthDay)
              End If
            End If
          End If
        End If

        uo = Nothing
        dffv = Nothing
        If dfi.TryGetValue("SEASONALENDDATE", dffv) Then
          If dffv IsNot Nothing Then
            uo = dffv.Value
            If uo IsNot Nothing AndAlso uo IsNot System.DBNull.Value Then
              If TypeOf (uo) Is String Then
                Me.SEASONALENDDATE = DataListUtility.DataListStringValueToMonthDay(CType(uo, String))
              Else
                Me.SEASONALENDDATE = CType(uo, MonthDay)
              End If
            End If
          End If
        End If

        uo = Nothing
        dffv = Nothing
        ' SEQUENCE uses the same manual path. A boxed Integer 3 is cast straight to Integer?,
        ' giving SEQUENCE = 3, while a string form is handed to DataListStringValueToInt instead.
        If dfi.TryGetValue("SEQUENCE", dffv) Then
          If dffv IsNot Nothing Then
            uo = dffv.Value
            If uo IsNot Nothing AndAlso uo IsNot System.DBNull.Value Then
              If TypeOf (uo) Is String Then
                Me.SEQUENCE = DataListUtility.DataListStringValueToInt(CType(uo, String))
              Else
                Me.SEQUENCE = CType(uo, Integer?)
              End If
            End If
          End If
        End If

        uo = Nothing
        dffv = Nothing
        ' STARTTIME and ENDTIME repeat the MonthDay pattern with the hour-minute converter. Unlike
        ' the seasonal dates they have no initializer, so without a usable field they keep the
        ' property type's default.
        If dfi.TryGetValue("STARTTIME", dffv) Then
          If dffv IsNot Nothing Then
            uo = dffv.Value
            If uo IsNot Nothing AndAlso uo IsNot System.DBNull.Value Then
              If TypeOf (uo) Is String Then
                Me.STARTTIME = DataListUtility.DataListStringValueToHourMinute(CType(uo, String))
              Else
                Me.STARTTIME = CType(uo, HourMinute)
              End If
            End If
          End If
        End If

        uo = Nothing
        dffv = Nothing
        If dfi.TryGetValue("ENDTIME", dffv) Then
          If dffv IsNot Nothing Then
            uo = dffv.Value
            If uo IsNot Nothing AndAlso uo IsNot System.DBNull.Value Then
              If TypeOf (uo) Is String Then
                Me.ENDTIME = DataListUtility.DataListStringValueToHourMinute(CType(uo, String))
              Else
                Me.ENDTIME = CType(uo, HourMinute)
              End If
            End If
          End If
        End If

        ' STARTDATE is assigned only when the lookup reports success; a failed lookup leaves any
        ' earlier date in place.
        If dfi.TryGetValueForPropertyAssignment("STARTDATE", udt) Then
          Me.STARTDATE = udt
        End If

      End Sub

      ''' <summary>
      ''' Produces a new DataFormItem from the current properties under the same field names
      ''' SetValues reads, so the result can be fed back into SetValues for the same row.
      ''' </summary>
      Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
        Dim dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
        Dim uo As Object = Nothing

        dfi = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem

        ' Each value is boxed into an Object before the call; a nullable with no value boxes to
        ' Nothing, which is how an unset property reaches SetValueIfNotNull.
        uo = Me.ID
        dfi.SetValueIfNotNull("ID", uo)
        uo = Me.PHONETYPECODEID
        dfi.SetValueIfNotNull("PHONETYPECODEID", uo)
        uo = Me.[NUMBER]
        dfi.SetValueIfNotNull("NUMBER", uo)
        uo = Me.COUNTRYID
        dfi.SetValueIfNotNull("COUNTRYID", uo)
        uo = Me.ISPRIMARY
        dfi.SetValueIfNotNull("ISPRIMARY", uo)
        ' MonthDay and HourMinute values are written as the text from ToStorageString. On reload
        ' such text takes the string branch of SetValues rather than the direct cast.
        uo = Me.SEASONALSTARTDATE.ToStorageString
        dfi.SetValueIfNotNull("SEASONALSTARTDATE", uo)
        uo = Me.SEASONALENDDATE.ToStorageString
        dfi.SetValueIfNotNull("SEASONALENDDATE", uo)
        uo = Me.SEQUENCE
        dfi.SetValueIfNotNull("SEQUENCE", uo)
        uo = Me.STARTTIME.ToStorageString
        dfi.SetValueIfNotNull("STARTTIME", uo)
        uo = Me.ENDTIME.ToStorageString
        dfi.SetValueIfNotNull("ENDTIME", uo)
        uo = Me.STARTDATE
        dfi.SetValueIfNotNull("STARTDATE", uo)

        Return dfi
      End Function

    End Class


#End Region

#Region " Table Data Item Class: CONSTITUENCY_DATAITEM "

    ''' <summary>
    ''' Row type for the CONSTITUENCY collection: two identifiers, two dates and a sequence number,
    ''' all nullable so an unset column can be told apart from a real value.
    ''' </summary>
    Public NotInheritable Class CONSTITUENCY_DATAITEM

      Public Property ID As Guid?
      Public Property CONSTITUENCYCODEID As Guid?
      Public Property DATEFROM As DateTime?
      Public Property DATETO As DateTime?
      Public Property SEQUENCE As Integer?

      Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        Dim udt As DateTime?
        Dim dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue
        Dim uo As Object = Nothing
        Dim ug As Guid
        Dim [uInteger] As Integer?

        dffv = Nothing

        ug = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("ID", ug) Then
          Me.ID = ug
        End If

        ug = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("CONSTITUENCYCODEID", ug) Then
          Me.CONSTITUENCYCODEID = ug
        End If

        ' The same udt variable serves both dates without a reset between them. Each property is
        ' written only when its own lookup succeeds, so a failed DATETO lookup does not copy
        ' DATEFROM into it.
        If dfi.TryGetValueForPropertyAssignment("DATEFROM", udt) Then
          Me.DATEFROM = udt
        End If

        If dfi.TryGetValueForPropertyAssignment("DATETO", udt) Then
          Me.DATETO = udt
        End If

        uo = Nothing
        dffv = Nothing
        ' SEQUENCE is read by hand, as in the phone rows, because it may come as a string needing
        ' DataListStringValueToInt or as a boxed integer to cast.
        If dfi.TryGetValue("SEQUENCE", dffv) Then
          If dffv IsNot Nothing Then
            uo = dffv.Value
            If uo IsNot Nothing AndAlso uo IsNot System.DBNull.Value Then
              If TypeOf (uo) Is String Then
                Me.SEQUENCE = DataListUtility.DataListStringValueToInt(CType(uo, String))
              Else
                Me.SEQUENCE = CType(uo, Integer?)
              End If
            End If
          End If
        End If

      End Sub

      ''' <summary>
      ''' Writes the five properties back under the names SetValues reads; unset nullable values
      ''' reach SetValueIfNotNull as Nothing.
      ''' </summary>
      Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
        Dim dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
        Dim uo As Object = Nothing

        dfi = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem

        uo = Me.ID
        dfi.SetValueIfNotNull("ID", uo)
        uo = Me.CONSTITUENCYCODEID
        dfi.SetValueIfNotNull("CONSTITUENCYCODEID", uo)
        uo = Me.DATEFROM
        dfi.SetValueIfNotNull("DATEFROM", uo)
        uo = Me.DATETO
        dfi.SetValueIfNotNull("DATETO", uo)
        uo = Me.SEQUENCE
        dfi.SetValueIfNotNull("SEQUENCE", uo)

        Return dfi
      End Function

    End Class


#End Region

#Region " Table Data Item Class: INTEREST_DATAITEM "

    ''' <summary>
    ''' Row type for the INTEREST collection: an identifier, a code identifier and free-text NOTE,
    ''' all read with the try-and-assign pattern.
    ''' </summary>
    Public NotInheritable Class INTEREST_DATAITEM

      Public Property ID As Guid?
      Public Property CONSTITUENTINTERESTCODEID As Guid?
      Public Property NOTE As String

      Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        Dim udt As DateTime?
        Dim dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue
        Dim uo As Object = Nothing
        Dim ust As String
        Dim ug As Guid

        dffv = Nothing

        ust = Nothing
        ug = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("ID", ug) Then
          Me.ID = ug
        End If

        ug = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("CONSTITUENTINTERESTCODEID", ug) Then
          Me.CONSTITUENTINTERESTCODEID = ug
        End If

        ust = Nothing
        ' NOTE is assigned only when the lookup succeeds, so a missing field keeps the previous
        ' text instead of clearing it.
        If dfi.TryGetValueForPropertyAssignment("NOTE", ust) Then
          Me.NOTE = ust
        End If

      End Sub

      ''' <summary>
      ''' Counterpart of SetValues, emitting ID, CONSTITUENTINTERESTCODEID and NOTE under the same
      ''' names so the row reloads unchanged.
      ''' </summary>
      Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
        Dim dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
        Dim uo As Object = Nothing

        dfi = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem

        uo = Me.ID
        dfi.SetValueIfNotNull("ID", uo)
        uo = Me.CONSTITUENTINTERESTCODEID
        dfi.SetValueIfNotNull("CONSTITUENTINTERESTCODEID", uo)
        uo = Me.NOTE
        dfi.SetValueIfNotNull("NOTE", uo)

        Return dfi
      End Function

    End Class


#End Region

#Region " Table Data Item Class: GROUPMEMBERS_DATAITEM "

    ''' <summary>
    ''' Row type for GROUPMEMBERS. Unlike the other rows it carries no ID of its own, only
    ''' CONSTITUENTID and an ISPRIMARY flag.
    ''' </summary>
    Public NotInheritable Class GROUPMEMBERS_DATAITEM

      Public Property CONSTITUENTID As Guid?
      Public Property ISPRIMARY As Boolean?

      ''' <summary>
      ''' Both fields use the reset-then-try pattern; a fresh row whose form item lacks ISPRIMARY
      ''' keeps it as Nothing, not False.
      ''' </summary>
      Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        Dim ul As Boolean
        Dim udt As DateTime?
        Dim dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue
        Dim uo As Object = Nothing
        Dim ug As Guid

        dffv = Nothing

        ug = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("CONSTITUENTID", ug) Then
          Me.CONSTITUENTID = ug
        End If

        ul = False
        If dfi.TryGetValueForPropertyAssignment("ISPRIMARY", ul) Then
          Me.ISPRIMARY = ul
        End If

      End Sub

      ''' <summary>
      ''' Emits CONSTITUENTID and ISPRIMARY, the only two keys this row type reads or writes.
      ''' </summary>
      Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
        Dim dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
        Dim uo As Object = Nothing

        dfi = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem

        uo = Me.CONSTITUENTID
        dfi.SetValueIfNotNull("CONSTITUENTID", uo)
        uo = Me.ISPRIMARY
        dfi.SetValueIfNotNull("ISPRIMARY", uo)

        Return dfi
      End Function

    End Class


#End Region

#Region " Table Data Item Class: AFFILIATEDADDITIONALINFORMATION_DATAITEM "

    ''' <summary>
    ''' Row type for AFFILIATEDADDITIONALINFORMATION. Every property is a nullable Guid, so loading
    ''' and saving reduce to one Guid lookup and one boxing step per field.
    ''' </summary>
    Public NotInheritable Class AFFILIATEDADDITIONALINFORMATION_DATAITEM

      Public Property ID As Guid?
      Public Property ACADEMICCATALOGCOLLEGEID As Guid?
      Public Property ACADEMICCATALOGDIVISIONID As Guid?
      Public Property ACADEMICCATALOGDEPARTMENTID As Guid?
      Public Property ACADEMICCATALOGSUBDEPARTMENTID As Guid?
      Public Property ACADEMICCATALOGDEGREETYPEID As Guid?

      ''' <summary>
      ''' Each of the six Guid fields resets ug to Guid.Empty and assigns only on success. The
      ''' properties are independent, so reading one never depends on another.
      ''' </summary>
      Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        Dim udt As DateTime?
        Dim dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue
        Dim uo As Object = Nothing
        Dim ug As Guid

        dffv = Nothing

        ug = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("ID", ug) Then
          Me.ID = ug
        End If

        ug = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("ACADEMICCATALOGCOLLEGEID", ug) Then
          Me.ACADEMICCATALOGCOLLEGEID = ug
        End If

        ug = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("ACADEMICCATALOGDIVISIONID", ug) Then
          Me.ACADEMICCATALOGDIVISIONID = ug
        End If

        ug = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("ACADEMICCATALOGDEPARTMENTID", ug) Then
          Me.ACADEMICCATALOGDEPARTMENTID = ug
        End If

        ug = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("ACADEMICCATALOGSUBDEPARTMENTID", ug) Then
          Me.ACADEMICCATALOGSUBDEPARTMENTID = ug
        End If

        ug = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("ACADEMICCATALOGDEGREETYPEID", ug) Then
          Me.ACADEMICCATALOGDEGREETYPEID = ug
        End If

      End Sub

      ''' <summary>
      ''' Writes the six identifiers under the same names SetValues reads; a property added here
      ''' without a matching lookup there would not survive a reload.
      ''' </summary>
      Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
        Dim dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
        Dim uo As Object = Nothing

        dfi = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem

        uo = Me.ID
        dfi.SetValueIfNotNull("ID", uo)
        uo = Me.ACADEMICCATALOGCOLLEGEID
        dfi.SetValueIfNotNull("ACADEMICCATALOGCOLLEGEID", uo)
        uo = Me.ACADEMICCATALOGDIVISIONID
        dfi.SetValueIfNotNull("ACADEMICCATALOGDIVISIONID", uo)
        uo = Me.ACADEMICCATALOGDEPARTMENTID
        dfi.SetValueIfNotNull("ACADEMICCATALOGDEPARTMENTID", uo)
        uo = Me.ACADEMICCATALOGSUBDEPARTMENTID
        dfi.SetValueIfNotNull("ACADEMICCATALOGSUBDEPARTMENTID", uo)
        uo = Me.ACADEMICCATALOGDEGREETYPEID
        dfi.SetValueIfNotNull("ACADEMICCATALOGDEGREETYPEID", uo)

        Return dfi
      End Function

    End Class


#End Region

#Region " Table Data Item Class: UNAFFILIATEDADDITIONALINFORMATION_DATAITEM "

    ''' <summary>
    ''' Row type for UNAFFILIATEDADDITIONALINFORMATION, shaped like the affiliated row but with
    ''' EDUCATIONAL...CODEID fields in place of the ACADEMICCATALOG identifiers.
    ''' </summary>
    Public NotInheritable Class UNAFFILIATEDADDITIONALINFORMATION_DATAITEM

      Public Property ID As Guid?
      Public Property EDUCATIONALCOLLEGECODEID As Guid?
      Public Property EDUCATIONALDIVISIONCODEID As Guid?
      Public Property EDUCATIONALDEPARTMENTCODEID As Guid?
      Public Property EDUCATIONALSUBDEPARTMENTCODEID As Guid?
      Public Property EDUCATIONALDEGREETYPECODEID As Guid?

      ''' <summary>
      ''' Same Guid-only loading as the affiliated row: six reset-then-try lookups, each property
      ''' left unchanged when its lookup fails.
      ''' </summary>
      Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        Dim udt As DateTime?
        Dim dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue
        Dim uo As Object = Nothing
        Dim ug As Guid

        dffv = Nothing

        ug = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("ID", ug) Then
          Me.ID = ug
        End If

        ug = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("EDUCATIONALCOLLEGECODEID", ug) Then
          Me.EDUCATIONALCOLLEGECODEID = ug
        End If

        ug = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("EDUCATIONALDIVISIONCODEID", ug) Then
          Me.EDUCATIONALDIVISIONCODEID = ug
        End If

        ug = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("EDUCATIONALDEPARTMENTCODEID", ug) Then
          Me.EDUCATIONALDEPARTMENTCODEID = ug
        End If

        ug = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("EDUCATIONALSUBDEPARTMENTCODEID", ug) Then
          Me.EDUCATIONALSUBDEPARTMENTCODEID = ug
        End If

        ug = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("EDUCATIONALDEGREETYPECODEID", ug) Then
          Me.EDUCATIONALDEGREETYPECODEID = ug
        End If

      End Sub

      ''' <summary>
      ''' Mirrors SetValues field for field. A key renamed in one method must be renamed in the
      ''' other, since the names are plain strings the compiler cannot check.
      ''' </summary>
      Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
        Dim dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
        Dim uo As Object = Nothing

        dfi = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem

        uo = Me.ID
        dfi.SetValueIfNotNull("ID", uo)
        uo = Me.EDUCATIONALCOLLEGECODEID
        dfi.SetValueIfNotNull("EDUCATIONALCOLLEGECODEID", uo)
        uo = Me.EDUCATIONALDIVISIONCODEID
        dfi.SetValueIfNotNull("EDUCATIONALDIVISIONCODEID", uo)
        uo = Me.EDUCATIONALDEPARTMENTCODEID
        dfi.SetValueIfNotNull("EDUCATIONALDEPARTMENTCODEID", uo)
        uo = Me.EDUCATIONALSUBDEPARTMENTCODEID
        dfi.SetValueIfNotNull("EDUCATIONALSUBDEPARTMENTCODEID", uo)
        uo = Me.EDUCATIONALDEGREETYPECODEID
        dfi.SetValueIfNotNull("EDUCATIONALDEGREETYPECODEID", uo)

        Return dfi
      End Function

    End Class


#End Region

#End Region

  End Class

End Namespace
