' Holds the field values of the address edit form and converts them to and from the DataFormItem
' name/value container used by the web API. The constructors fill the object from a load reply, a
' DataFormItem or raw form XML, and all but the string path end in SetValues. SetValues copies
' each named field into the matching property, parsing string-encoded dates, integers and the
' origin enum, and turning the two country lists into arrays of nested row objects. ToDataFormItem
' runs the reverse path through BuildDataFormItemForSave, which writes back only a subset of the
' loaded fields.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.Address
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
Public NotInheritable Class AddressEditForm2Data
   Inherits EditFormData

   ''' <summary>
   ''' Gives an empty instance with no record ID, for building a new address from scratch before
   ''' calling ToDataFormItem.
   ''' </summary>
   Public Sub New()
      MyBase.New(Nothing)
   End Sub

   ''' <summary>
   ''' Takes the record ID from the request, so request must not be Nothing, while a missing reply
   ''' or reply item just leaves every property at its default.
   ''' </summary>
   Friend Sub New(ByVal reply As ServiceProxy.DataFormLoadReply, ByVal request As ServiceProxy.DataFormLoadRequest)
      MyBase.New(request.RecordID)
      If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
         SetValues(reply.DataFormItem)
      End If
   End Sub

   ''' <summary>
   ''' Fills properties only when an item is supplied; passing Nothing gives an object with all
   ''' properties unset.
   ''' </summary>
   Public Sub New(ByVal dfi As DataFormItem)
      If dfi IsNot Nothing Then
         SetValues(dfi)
      End If
   End Sub

   ''' <summary>
   ''' Hands the raw form XML to the inherited SetValuesFromDataFormItem overload that takes a
   ''' string, rather than to the DataFormItem override below.
   ''' </summary>
   Public Sub New(ByVal dataFormItemXml As String)
      Me.SetValuesFromDataFormItem(dataFormItemXml)
   End Sub


   ''' <summary>
   ''' Nullable so that a field absent from the loaded item stays Nothing and can be told apart from
   ''' a value that was supplied.
   ''' </summary>
   Public Property ADDRESSTYPECODEID As System.Nullable(Of Guid)

   Public Property ADDRESSBLOCK As String

   Public Property CITY As String

   Public Property STATEID As System.Nullable(Of Guid)

   Public Property POSTCODE As String

   Public Property COUNTRYID As System.Nullable(Of Guid)

   Public Property CART As String

   Public Property DPC As String

   Public Property LOT As String

   ''' <summary>
   ''' Filled either by parsing a storage string or by taking a MonthDay directly, depending on what
   ''' the field value holds.
   ''' </summary>
   Public Property STARTDATE As MonthDay

   Public Property ENDDATE As MonthDay

   Public Property [PRIMARY] As System.Nullable(Of Boolean)

   Public Property DONOTMAIL As System.Nullable(Of Boolean)

   Public Property SPOUSENAME As String

   Public Property SPOUSEHASMATCHINGADDRESSES As System.Nullable(Of Boolean)

   Public Property UPDATEMATCHINGSPOUSEADDRESSES As System.Nullable(Of Boolean)

   Public Property OMITFROMVALIDATION As System.Nullable(Of Boolean)

   Public Property COUNTYCODEID As System.Nullable(Of Guid)

   Public Property CONGRESSIONALDISTRICTCODEID As System.Nullable(Of Guid)

   Public Property STATEHOUSEDISTRICTCODEID As System.Nullable(Of Guid)

   Public Property STATESENATEDISTRICTCODEID As System.Nullable(Of Guid)

   Public Property LOCALPRECINCTCODEID As System.Nullable(Of Guid)

   Public Property INFOSOURCECODEID As System.Nullable(Of Guid)

   Public Property REGIONCODEID As System.Nullable(Of Guid)

   Public Property LASTVALIDATIONATTEMPTDATE As System.Nullable(Of Date)

   Public Property VALIDATIONMESSAGE As String

   Public Property CERTIFICATIONDATA As System.Nullable(Of Int32)

   Public Property NCOALASTSUBMITDATE As System.Nullable(Of Date)

   Public Property NCOARETURN As String

   Public Property NCOAFOOTNOTE As String

   Public Property NCOADPVFOOTNOTE As String

   Public Property NCOAMOVEDATE As FuzzyDate

   Public Property NCOADMASUPPRESSION As System.Nullable(Of Boolean)

   Public Property NCOAMAILGRADE As String

   ''' <summary>
   ''' Public array fields rather than properties; SetValues replaces the whole array whenever the
   ''' item carries a row collection for it.
   ''' </summary>
   Public ZIPLOOKUPCOUNTRIES As ZIPLOOKUPCOUNTRIES_DATAITEM()

   Public VALIDATIONCOUNTRIES As VALIDATIONCOUNTRIES_DATAITEM()

   Public Property UPDATECONTACTS As System.Nullable(Of Boolean)

   Public Property [HASCONTACTS] As System.Nullable(Of Boolean)

   ''' <summary>
   ''' Not nullable, so an instance that never loaded this field reports User, the enum member with
   ''' value 0.
   ''' </summary>
   Public Property ORIGINCODE As ORIGINCODEVALUES

   ''' <summary>
   ''' Returns this instance's data form ID.
   ''' </summary>
   Public Overrides ReadOnly Property DataFormInstanceID As Guid
      Get
         Return AddressEditForm2.SpecId
      End Get
   End Property

   ''' <summary>
   ''' Rebuilds a fresh DataFormItem from the current property values each time it is called, so
   ''' later property changes show up in the next call.
   ''' </summary>
   Public Overrides Function ToDataFormItem() As DataFormItem
      Return BuildDataFormItemForSave()
   End Function

   ''' <summary>
   ''' Every field follows the same rule: a property is overwritten only when the lookup for its
   ''' name succeeds, so fields missing from dfi keep whatever value the object already had.
   ''' </summary>
   Friend Sub SetValues(ByVal dfi As DataFormItem)
      Dim tmpValue As Object = Nothing
      Dim tmpDate As System.Nullable(Of Date)
      Dim tmpField As DataFormFieldValue = Nothing
      Dim tmpGuid As Guid = Nothing
      Dim tmpString As String = Nothing
      Dim tmpBool As Boolean
      tmpGuid = Nothing
      ' A Guid that the lookup succeeds on is wrapped into the nullable property, so the property
      ' then has a value.
      If dfi.TryGetValueForPropertyAssignment("ADDRESSTYPECODEID", tmpGuid) Then
         Me.ADDRESSTYPECODEID = tmpGuid
      End If
      tmpString = Nothing
      If dfi.TryGetValueForPropertyAssignment("ADDRESSBLOCK", tmpString) Then
         Me.ADDRESSBLOCK = tmpString
      End If
      tmpString = Nothing
      If dfi.TryGetValueForPropertyAssignment("CITY", tmpString) Then
         Me.CITY = tmpString
      End If
      tmpGuid = Nothing
      If dfi.TryGetValueForPropertyAssignment("STATEID", tmpGuid) Then
         Me.STATEID = tmpGuid
      End If
      tmpString = Nothing
      If dfi.TryGetValueForPropertyAssignment("POSTCODE", tmpString) Then
         Me.POSTCODE = tmpString
      End If
      tmpGuid = Nothing
      If dfi.TryGetValueForPropertyAssignment("COUNTRYID", tmpGuid) Then
         Me.COUNTRYID = tmpGuid
      End If
      tmpString = Nothing
      If dfi.TryGetValueForPropertyAssignment("CART", tmpString) Then
         Me.CART = tmpString
      End If
      tmpString = Nothing
      If dfi.TryGetValueForPropertyAssignment("DPC", tmpString) Then
         Me.DPC = tmpString
      End If
      tmpString = Nothing
      If dfi.TryGetValueForPropertyAssignment("LOT", tmpString) Then
         Me.LOT = tmpString
      End If

      ' Date-like and list fields use TryGetValue with the raw field object instead, because their
      ' stored value can arrive either as a string or as an already-typed value.
      tmpValue = Nothing
      tmpField = Nothing
      Dim tmpMonthDay As New MonthDay()
      If dfi.TryGetValue("STARTDATE", tmpField) Then
         If tmpField IsNot Nothing Then
            tmpValue = tmpField.Value
            ' Nothing and DBNull both mean no value, and in that case the property is left
            ' untouched rather than cleared.
            If tmpValue IsNot Nothing AndAlso tmpValue IsNot DBNull.Value Then
               ' A string is treated as a storage string and parsed; any other type is cast
               ' directly, so a value of an unrelated type would throw an InvalidCastException
               ' here.
               If TypeOf tmpValue Is String Then
                  Me.STARTDATE = DataListUtility.DataListStringValueToMonthDay(CType(tmpValue, String))
               Else
                  Me.STARTDATE = CType(tmpValue, MonthDay)
               End If
            End If
         End If
      End If
      tmpValue = Nothing
      tmpField = Nothing
      If dfi.TryGetValue("ENDDATE", tmpField) Then
         If tmpField IsNot Nothing Then
            tmpValue = tmpField.Value
            If tmpValue IsNot Nothing AndAlso tmpValue IsNot DBNull.Value Then
               If TypeOf tmpValue Is String Then
                  Me.ENDDATE = DataListUtility.DataListStringValueToMonthDay(CType(tmpValue, String))
               Else
                  Me.ENDDATE = CType(tmpValue, MonthDay)
               End If
            End If
         End If
      End If

      tmpBool = False
      ' The lookup fills a plain Boolean, so once it succeeds the nullable property always gets
      ' True or False and never stays Nothing.
      If dfi.TryGetValueForPropertyAssignment("PRIMARY", tmpBool) Then
         Me.PRIMARY = tmpBool
      End If

      tmpBool = False
      If dfi.TryGetValueForPropertyAssignment("DONOTMAIL", tmpBool) Then
         Me.DONOTMAIL = tmpBool
      End If
      tmpString = Nothing
      If dfi.TryGetValueForPropertyAssignment("SPOUSENAME", tmpString) Then
         Me.SPOUSENAME = tmpString
      End If

      tmpBool = False
      If dfi.TryGetValueForPropertyAssignment("SPOUSEHASMATCHINGADDRESSES", tmpBool) Then
         Me.SPOUSEHASMATCHINGADDRESSES = tmpBool
      End If

      tmpBool = False
      If dfi.TryGetValueForPropertyAssignment("UPDATEMATCHINGSPOUSEADDRESSES", tmpBool) Then
         Me.UPDATEMATCHINGSPOUSEADDRESSES = tmpBool
      End If

      tmpBool = False
      If dfi.TryGetValueForPropertyAssignment("OMITFROMVALIDATION", tmpBool) Then
         Me.OMITFROMVALIDATION = tmpBool
      End If
      tmpGuid = Nothing
      If dfi.TryGetValueForPropertyAssignment("COUNTYCODEID", tmpGuid) Then
         Me.COUNTYCODEID = tmpGuid
      End If
      tmpGuid = Nothing
      If dfi.TryGetValueForPropertyAssignment("CONGRESSIONALDISTRICTCODEID", tmpGuid) Then
         Me.CONGRESSIONALDISTRICTCODEID = tmpGuid
      End If
      tmpGuid = Nothing
      If dfi.TryGetValueForPropertyAssignment("STATEHOUSEDISTRICTCODEID", tmpGuid) Then
         Me.STATEHOUSEDISTRICTCODEID = tmpGuid
      End If
      tmpGuid = Nothing
      If dfi.TryGetValueForPropertyAssignment("STATESENATEDISTRICTCODEID", tmpGuid) Then
         Me.STATESENATEDISTRICTCODEID = tmpGuid
      End If
      tmpGuid = Nothing
      If dfi.TryGetValueForPropertyAssignment("LOCALPRECINCTCODEID", tmpGuid) Then
         Me.LOCALPRECINCTCODEID = tmpGuid
      End If
      tmpGuid = Nothing
      If dfi.TryGetValueForPropertyAssignment("INFOSOURCECODEID", tmpGuid) Then
         Me.INFOSOURCECODEID = tmpGuid
      End If
      tmpGuid = Nothing
      If dfi.TryGetValueForPropertyAssignment("REGIONCODEID", tmpGuid) Then
         Me.REGIONCODEID = tmpGuid
      End If
      tmpDate = Nothing
      If dfi.TryGetValueForPropertyAssignment("LASTVALIDATIONATTEMPTDATE", tmpDate) Then
         Me.LASTVALIDATIONATTEMPTDATE = tmpDate
      End If
      tmpString = Nothing
      If dfi.TryGetValueForPropertyAssignment("VALIDATIONMESSAGE", tmpString) Then
         Me.VALIDATIONMESSAGE = tmpString
      End If

      tmpValue = Nothing
      tmpField = Nothing
      Dim tmpInt As New System.Nullable(Of Integer)
      ' Integer field handled like the dates: a string goes through DataListStringValueToInt,
      ' anything else is cast to a nullable integer.
      If dfi.TryGetValue("CERTIFICATIONDATA", tmpField) Then
         If tmpField IsNot Nothing Then
            tmpValue = tmpField.Value
            If tmpValue IsNot Nothing AndAlso tmpValue IsNot DBNull.Value Then
               If TypeOf tmpValue Is String Then
                  Me.CERTIFICATIONDATA = DataListUtility.DataListStringValueToInt(CType(tmpValue, String))
               Else
                  Me.CERTIFICATIONDATA = CType(tmpValue, System.Nullable(Of Integer))
               End If
            End If
         End If
      End If
      If dfi.TryGetValueForPropertyAssignment("NCOALASTSUBMITDATE", tmpDate) Then
         Me.NCOALASTSUBMITDATE = tmpDate
      End If
      tmpString = Nothing
      If dfi.TryGetValueForPropertyAssignment("NCOARETURN", tmpString) Then
         Me.NCOARETURN = tmpString
      End If
      tmpString = Nothing
      If dfi.TryGetValueForPropertyAssignment("NCOAFOOTNOTE", tmpString) Then
         Me.NCOAFOOTNOTE = tmpString
      End If
      tmpString = Nothing
      If dfi.TryGetValueForPropertyAssignment("NCOADPVFOOTNOTE", tmpString) Then
         Me.NCOADPVFOOTNOTE = tmpString
      End If

      tmpValue = Nothing
      tmpField = Nothing
      Dim tmpFuzzyDate As New FuzzyDate()
      ' Same string-or-typed handling as STARTDATE, but the string is parsed into a FuzzyDate.
      If dfi.TryGetValue("NCOAMOVEDATE", tmpField) Then
         If tmpField IsNot Nothing Then
            tmpValue = tmpField.Value
            If tmpValue IsNot Nothing AndAlso tmpValue IsNot DBNull.Value Then
               If TypeOf tmpValue Is String Then
                  Me.NCOAMOVEDATE = DataListUtility.DataListStringValueToFuzzyDate(CType(tmpValue, String))
               Else
                  Me.NCOAMOVEDATE = CType(tmpValue, FuzzyDate)
               End If
            End If
         End If
      End If

      tmpBool = False
      If dfi.TryGetValueForPropertyAssignment("NCOADMASUPPRESSION", tmpBool) Then
         Me.NCOADMASUPPRESSION = tmpBool
      End If
      tmpString = Nothing
      If dfi.TryGetValueForPropertyAssignment("NCOAMAILGRADE", tmpString) Then
         Me.NCOAMAILGRADE = tmpString
      End If

      tmpValue = Nothing
      tmpField = Nothing
      If dfi.TryGetValue("ZIPLOOKUPCOUNTRIES", tmpField) Then
         If tmpField IsNot Nothing Then
            tmpValue = tmpField.Value
            If tmpValue IsNot Nothing AndAlso tmpValue IsNot DBNull.Value Then
               ' Items is reached by late binding on an Object, so the member is looked up at run
               ' time and a value without an Items member raises an error here.
               tmpValue = tmpValue.Items
               If tmpValue IsNot Nothing Then
                  Dim tmpList As New List(Of ZIPLOOKUPCOUNTRIES_DATAITEM)
                  ' Each row is expected to be a DataFormItem; each one becomes a new nested row
                  ' object filled by that row's own SetValues, keeping the source order.
                  For Each listItem As DataFormItem In DirectCast(tmpValue, IEnumerable)
                     Dim itm As New ZIPLOOKUPCOUNTRIES_DATAITEM
                     itm.SetValues(listItem)
                     tmpList.Add(itm)
                  Next
                  ' An empty Items collection gives an empty array, not Nothing, so callers can
                  ' tell a loaded empty list from a list that was never loaded.
                  tmpValue = tmpList.ToArray()
                  Me.ZIPLOOKUPCOUNTRIES = CType(tmpValue, ZIPLOOKUPCOUNTRIES_DATAITEM())
               End If
            End If
         End If
      End If
      tmpValue = Nothing
      tmpField = Nothing
      ' Same row-collection conversion as ZIPLOOKUPCOUNTRIES, producing
      ' VALIDATIONCOUNTRIES_DATAITEM rows.
      If dfi.TryGetValue("VALIDATIONCOUNTRIES", tmpField) Then
         If tmpField IsNot Nothing Then
            tmpValue = tmpField.Value
            If tmpValue IsNot Nothing AndAlso tmpValue IsNot DBNull.Value Then
               tmpValue = tmpValue.Items
               If tmpValue IsNot Nothing Then
                  Dim tmpList As New List(Of VALIDATIONCOUNTRIES_DATAITEM)
                  For Each listItem As DataFormItem In DirectCast(tmpValue, IEnumerable)
                     Dim itm As New VALIDATIONCOUNTRIES_DATAITEM
                     itm.SetValues(listItem)
                     tmpList.Add(itm)
                  Next
                  tmpValue = tmpList.ToArray()
                  Me.VALIDATIONCOUNTRIES = CType(tmpValue, VALIDATIONCOUNTRIES_DATAITEM())
               End If
            End If
         End If
      End If

      tmpBool = False
      If dfi.TryGetValueForPropertyAssignment("UPDATECONTACTS", tmpBool) Then
         Me.UPDATECONTACTS = tmpBool
      End If

      tmpBool = False
      If dfi.TryGetValueForPropertyAssignment("HASCONTACTS", tmpBool) Then
         Me.HASCONTACTS = tmpBool
      End If

      tmpValue = Nothing
      tmpField = Nothing
      ' A string value is parsed as an integer and then converted to the enum by its numeric
      ' value, so 1 gives Web_Forms and 0 gives User.
      If dfi.TryGetValue("ORIGINCODE", tmpField) Then
         If tmpField IsNot Nothing Then
            tmpValue = tmpField.Value
            If tmpValue IsNot Nothing AndAlso tmpValue IsNot DBNull.Value Then
               If TypeOf tmpValue Is String Then
                  Me.ORIGINCODE = DataListUtility.DataListStringValueToInt(CType(tmpValue, String))
               Else
                  Me.ORIGINCODE = CType(tmpValue, ORIGINCODEVALUES)
               End If
            End If
         End If
      End If
   End Sub

   ''' <summary>
   ''' Writes back only the editable subset: SPOUSENAME, SPOUSEHASMATCHINGADDRESSES, the NCOA
   ''' fields, both country lists, HASCONTACTS and ORIGINCODE are read by SetValues but never
   ''' written here.
   ''' </summary>
   Private Function BuildDataFormItemForSave() As DataFormItem
      Dim dfi As New DataFormItem()
      Dim tmpValue As Object = Nothing
      ' Assigning a nullable to Object boxes an empty nullable as Nothing, so SetValueIfNotNull
      ' receives Nothing for every property that was never set.
      tmpValue = Me.ADDRESSTYPECODEID
      dfi.SetValueIfNotNull("ADDRESSTYPECODEID", tmpValue)
      tmpValue = Me.ADDRESSBLOCK
      dfi.SetValueIfNotNull("ADDRESSBLOCK", tmpValue)
      tmpValue = Me.CITY
      dfi.SetValueIfNotNull("CITY", tmpValue)
      tmpValue = Me.STATEID
      dfi.SetValueIfNotNull("STATEID", tmpValue)
      tmpValue = Me.POSTCODE
      dfi.SetValueIfNotNull("POSTCODE", tmpValue)
      tmpValue = Me.COUNTRYID
      dfi.SetValueIfNotNull("COUNTRYID", tmpValue)
      tmpValue = Me.CART
      dfi.SetValueIfNotNull("CART", tmpValue)
      tmpValue = Me.DPC
      dfi.SetValueIfNotNull("DPC", tmpValue)
      tmpValue = Me.LOT
      dfi.SetValueIfNotNull("LOT", tmpValue)
      ' Month-day values are sent as their storage string, the same form that SetValues parses
      ' back with DataListStringValueToMonthDay, so a save-then-load round trip keeps the value.
      tmpValue = Me.STARTDATE.ToStorageString()
      dfi.SetValueIfNotNull("STARTDATE", tmpValue)
      tmpValue = Me.ENDDATE.ToStorageString()
      dfi.SetValueIfNotNull("ENDDATE", tmpValue)
      tmpValue = Me.[PRIMARY]
      dfi.SetValueIfNotNull("PRIMARY", tmpValue)
      tmpValue = Me.DONOTMAIL
      dfi.SetValueIfNotNull("DONOTMAIL", tmpValue)
      tmpValue = Me.UPDATEMATCHINGSPOUSEADDRESSES
      dfi.SetValueIfNotNull("UPDATEMATCHINGSPOUSEADDRESSES", tmpValue)
      tmpValue = Me.OMITFROMVALIDATION
      dfi.SetValueIfNotNull("OMITFROMVALIDATION", tmpValue)
      tmpValue = Me.COUNTYCODEID
      dfi.SetValueIfNotNull("COUNTYCODEID", tmpValue)
      tmpValue = Me.CONGRESSIONALDISTRICTCODEID
      dfi.SetValueIfNotNull("CONGRESSIONALDISTRICTCODEID", tmpValue)
      tmpValue = Me.STATEHOUSEDISTRICTCODEID
      dfi.SetValueIfNotNull("STATEHOUSEDISTRICTCODEID", tmpValue)
      tmpValue = Me.STATESENATEDISTRICTCODEID
      dfi.SetValueIfNotNull("STATESENATEDISTRICTCODEID", tmpValue)
      tmpValue = Me.LOCALPRECINCTCODEID
      dfi.SetValueIfNotNull("LOCALPRECINCTCODEID", tmpValue)
      tmpValue = Me.INFOSOURCECODEID
      dfi.SetValueIfNotNull("INFOSOURCECODEID", tmpValue)
      tmpValue = Me.REGIONCODEID
      dfi.SetValueIfNotNull("REGIONCODEID", tmpValue)
      tmpValue = Me.LASTVALIDATIONATTEMPTDATE
      dfi.SetValueIfNotNull("LASTVALIDATIONATTEMPTDATE", tmpValue)
      tmpValue = Me.VALIDATIONMESSAGE
      dfi.SetValueIfNotNull("VALIDATIONMESSAGE", tmpValue)
      tmpValue = Me.CERTIFICATIONDATA
      dfi.SetValueIfNotNull("CERTIFICATIONDATA", tmpValue)
      tmpValue = Me.UPDATECONTACTS
      dfi.SetValueIfNotNull("UPDATECONTACTS", tmpValue)
      Return dfi
   End Function

   ''' <summary>
   ''' Override that lets base-class code refill this object from an item; it shares the same
   ''' overwrite-only-when-present rule as SetValues.
   ''' </summary>
   Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As XmlTypes.DataForms.DataFormItem)
      SetValues(dataFormItem)
   End Sub

   ''' <summary>
   ''' Numeric values match the integers read from the ORIGINCODE field, so a stored 1 maps to
   ''' Web_Forms.
   ''' </summary>
   Public Enum ORIGINCODEVALUES As Integer
      User = 0
      Web_Forms = 1
   End Enum

   ''' <summary>
   ''' One row of the ZIPLOOKUPCOUNTRIES collection, pairing a country ID with its display name;
   ''' rows are built only by the outer SetValues.
   ''' </summary>
   Public NotInheritable Class ZIPLOOKUPCOUNTRIES_DATAITEM

      Public Property COUNTRYID As System.Nullable(Of Guid)

      Public Property COUNTRYNAME As String

      ''' <summary>
      ''' Copies the two row fields, leaving a property unchanged when its name is absent from the
      ''' row item.
      ''' </summary>
      Friend Sub SetValues(ByVal dfi As DataFormItem)

         Dim tmpValue As Object = Nothing
         Dim tmpDate As System.Nullable(Of Date)
         Dim tmpField As DataFormFieldValue = Nothing
         Dim tmpGuid As Guid = Nothing
         Dim tmpString As String = Nothing
         tmpGuid = Nothing
         If dfi.TryGetValueForPropertyAssignment("COUNTRYID", tmpGuid) Then
            Me.COUNTRYID = tmpGuid
         End If
         tmpString = Nothing
         If dfi.TryGetValueForPropertyAssignment("COUNTRYNAME", tmpString) Then
            Me.COUNTRYNAME = tmpString
         End If
      End Sub

      ''' <summary>
      ''' Builds a standalone item for one row with the same field names that SetValues reads, so a
      ''' row converts back into the shape it was loaded from.
      ''' </summary>
      Friend Function BuildDataFormItemForSave() As DataFormItem
         Dim dfi As New DataFormItem
         Dim tmpValue As Object = Nothing
         tmpValue = Me.COUNTRYID
         dfi.SetValueIfNotNull("COUNTRYID", tmpValue)
         tmpValue = Me.COUNTRYNAME
         dfi.SetValueIfNotNull("COUNTRYNAME", tmpValue)
         Return dfi
      End Function
   End Class

   ''' <summary>
   ''' One row of the VALIDATIONCOUNTRIES collection, pairing a country ID with a BROWSABLE flag.
   ''' </summary>
   Public NotInheritable Class VALIDATIONCOUNTRIES_DATAITEM

      Public Property COUNTRYID As System.Nullable(Of Guid)

      Public Property BROWSABLE As System.Nullable(Of Boolean)

      ''' <summary>
      ''' Reads the row's country ID and flag; once the BROWSABLE lookup succeeds, the flag is
      ''' always True or False, never Nothing.
      ''' </summary>
      Friend Sub SetValues(ByVal dfi As DataFormItem)

         Dim tmpValue As Object = Nothing
         Dim tmpField As DataFormFieldValue = Nothing
         Dim tmpGuid As Guid = Nothing
         Dim tmpBool As Boolean
         tmpGuid = Nothing
         If dfi.TryGetValueForPropertyAssignment("COUNTRYID", tmpGuid) Then
            Me.COUNTRYID = tmpGuid
         End If

         tmpBool = False
         If dfi.TryGetValueForPropertyAssignment("BROWSABLE", tmpBool) Then
            Me.BROWSABLE = tmpBool
         End If
      End Sub

      ''' <summary>
      ''' Mirrors the row's SetValues, boxing both nullables so an unset country or flag reaches
      ''' SetValueIfNotNull as Nothing.
      ''' </summary>
      Friend Function BuildDataFormItemForSave() As DataFormItem
         Dim dfi As New DataFormItem
         Dim tmpValue As Object = Nothing
         tmpValue = Me.COUNTRYID
         dfi.SetValueIfNotNull("COUNTRYID", tmpValue)
         tmpValue = Me.BROWSABLE
         dfi.SetValueIfNotNull("BROWSABLE", tmpValue)
         Return dfi
      End Function
   End Class

End Class
End Namespace
