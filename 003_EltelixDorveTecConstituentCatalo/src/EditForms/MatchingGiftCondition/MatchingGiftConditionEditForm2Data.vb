' Holds the field values of the matching gift condition edit form and converts them to and from a
' DataFormItem. Loading runs through SetValues, which is reached from the reply and DataFormItem
' constructors and from the SetValuesFromDataFormItem override. SetValues copies a field only when
' the item carries a usable value, so absent or DBNull fields keep whatever the property already
' held. Saving runs through ToDataFormItem, which builds a fresh item from the current properties.
' RELATIONSHIPS rows are converted one by one by the nested RELATIONSHIPS_DATAITEM class, whose
' own SetValues and BuildDataFormItemForSave the outer methods call for each row.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.MatchingGiftCondition

   <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
   Public NotInheritable Class MatchingGiftConditionEditForm2Data
      Inherits Eltelix.DorveTec.WebAPI.EditFormData

      Public Enum MATCHTYPECODEVALUES As Integer
         Full_Gift_Amount = 0
         Tax_Deductible_Portion_Only = 1
      End Enum

      ''' <summary>
      ''' The codes are not consecutive, so a stored 9 maps to Sponsorships and any other number is
      ''' still cast to this enum without a matching name.
      ''' </summary>
      Public Enum REVENUETYPECODEVALUES As Integer
         Gifts = 0
         Sponsorships = 9
      End Enum

      ''' <summary>
      ''' Passes Nothing to the base constructor as the record ID, so the object starts empty with
      ''' every property at its default.
      ''' </summary>
      Public Sub New()
         MyBase.New(Nothing)
      End Sub

      ''' <summary>
      ''' Takes the record ID from the request even when the reply is Nothing or has no
      ''' DataFormItem; in that case the properties stay at their defaults.
      ''' </summary>
      Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
         MyBase.New(request.RecordID)
         If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
            SetValues(reply.DataFormItem)
         End If
      End Sub

      ''' <summary>
      ''' A Nothing item is skipped, leaving all properties at their defaults rather than failing
      ''' inside SetValues.
      ''' </summary>
      Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
         If dfi IsNot Nothing Then
            SetValues(dfi)
         End If
      End Sub

      ''' <summary>
      ''' Hands the XML string to SetValuesFromDataFormItem, so parsing it is left to the base
      ''' class.
      ''' </summary>
      Public Sub New(ByVal dataFormItemXml As String)
         Me.SetValuesFromDataFormItem(dataFormItemXml)
      End Sub

      Public Property MATCHINGGIFTCONDITIONTYPECODEID() As System.Nullable(Of System.Guid)

      ''' <summary>
      ''' Unlike the other amounts, this is a plain Decimal, so it can't be empty and defaults to 0.
      ''' </summary>
      Public Property MATCHINGFACTOR() As Decimal

      Public Property MINMATCHPERGIFT() As System.Nullable(Of Decimal)

      Public Property MAXMATCHPERGIFT() As System.Nullable(Of Decimal)

      Public Property MAXMATCHANNUAL() As System.Nullable(Of Decimal)

      Public Property MAXMATCHTOTAL() As System.Nullable(Of Decimal)

      Public Property NOTES() As String

      ''' <summary>
      ''' A public array field rather than a property; it stays Nothing until a load finds
      ''' relationship items.
      ''' </summary>
      Public RELATIONSHIPS() As RELATIONSHIPS_DATAITEM

      Public Property MATCHTYPECODE() As MatchingGiftConditionEditForm2Data.MATCHTYPECODEVALUES

      Public Property REVENUETYPECODE() As MatchingGiftConditionEditForm2Data.REVENUETYPECODEVALUES

      Public Property BASECURRENCYID() As System.Nullable(Of System.Guid)

      Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
         Get
            Return MatchingGiftConditionEditForm2.SpecId
         End Get
      End Property

      Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
         Return BuildDataFormItemForSave()
      End Function

      ''' <summary>
      ''' Each block below handles one field independently, so a missing key affects only that
      ''' property and the order of the blocks has no effect on the result.
      ''' </summary>
      Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
         Dim valueObject As Object = Nothing
         Dim val As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
         Dim sval As String = Nothing
         Dim dateObject As System.Nullable(Of DateTime) = Nothing
         ' MATCHTYPECODE is read into this Byte and then cast to the enum.
         Dim i As Byte = Nothing
         Dim guid As System.Guid = System.Guid.Empty
         If dfi.TryGetValueForPropertyAssignment("MATCHINGGIFTCONDITIONTYPECODEID", guid) Then
            Me.MATCHINGGIFTCONDITIONTYPECODEID = guid
         End If
         ' Resets the shared locals so that a value left over from the previous field can't be
         ' reused if TryGetValue fails.
         valueObject = Nothing
         val = Nothing
         If dfi.TryGetValue("MATCHINGFACTOR", val) Then
            If val IsNot Nothing Then
               valueObject = val.Value
               ' Nothing or DBNull leaves MATCHINGFACTOR at its current value instead of setting
               ' it to 0.
               If valueObject IsNot Nothing AndAlso valueObject IsNot DBNull.Value Then
                  ' Values can arrive either as text, which DataListUtility parses, or as a typed
                  ' value, which CDec converts; for example the text "2" and a boxed Decimal 2
                  ' both give 2.
                  If valueObject.GetType Is GetType(String) Then
                     Me.MATCHINGFACTOR = DataListUtility.DataListStringValueToDec(CType(valueObject, String))
                  Else
                     Me.MATCHINGFACTOR = CDec(valueObject)
                  End If
               End If
            End If
         End If
         valueObject = Nothing
         val = Nothing
         If dfi.TryGetValue("MINMATCHPERGIFT", val) Then
            If val IsNot Nothing Then
               valueObject = val.Value
               If valueObject IsNot Nothing AndAlso valueObject IsNot DBNull.Value Then
                  If valueObject.GetType Is GetType(String) Then
                     ' The parsed Decimal is wrapped as a Nullable, so a parsed value always makes
                     ' the property HasValue.
                     Me.MINMATCHPERGIFT = CType(DataListUtility.DataListStringValueToDec(CType(valueObject, String)), System.Nullable(Of Decimal))
                  Else
                     Me.MINMATCHPERGIFT = CType(valueObject, System.Nullable(Of Decimal))
                  End If
               End If
            End If
         End If
         valueObject = Nothing
         val = Nothing
         If dfi.TryGetValue("MAXMATCHPERGIFT", val) Then
            If val IsNot Nothing Then
               valueObject = val.Value
               If valueObject IsNot Nothing AndAlso valueObject IsNot DBNull.Value Then
                  If valueObject.GetType Is GetType(String) Then
                     Me.MAXMATCHPERGIFT = CType(DataListUtility.DataListStringValueToDec(CType(valueObject, String)), System.Nullable(Of Decimal))
                  Else
                     Me.MAXMATCHPERGIFT = CType(valueObject, System.Nullable(Of Decimal))
                  End If
               End If
            End If
         End If
         valueObject = Nothing
         val = Nothing
         If dfi.TryGetValue("MAXMATCHANNUAL", val) Then
            If val IsNot Nothing Then
               valueObject = val.Value
               If valueObject IsNot Nothing AndAlso valueObject IsNot DBNull.Value Then
                  If valueObject.GetType Is GetType(String) Then
                     Me.MAXMATCHANNUAL = CType(DataListUtility.DataListStringValueToDec(CType(valueObject, String)), System.Nullable(Of Decimal))
                  Else
                     Me.MAXMATCHANNUAL = CType(valueObject, System.Nullable(Of Decimal))
                  End If
               End If
            End If
         End If
         valueObject = Nothing
         val = Nothing
         If dfi.TryGetValue("MAXMATCHTOTAL", val) Then
            If val IsNot Nothing Then
               valueObject = val.Value
               If valueObject IsNot Nothing AndAlso valueObject IsNot DBNull.Value Then
                  If valueObject.GetType Is GetType(String) Then
                     Me.MAXMATCHTOTAL = CType(DataListUtility.DataListStringValueToDec(CType(valueObject, String)), System.Nullable(Of Decimal))
                  Else
                     Me.MAXMATCHTOTAL = CType(valueObject, System.Nullable(Of Decimal))
                  End If
               End If
            End If
         End If
         sval = Nothing
         If dfi.TryGetValueForPropertyAssignment("NOTES", sval) Then
            Me.NOTES = sval
         End If
         valueObject = Nothing
         val = Nothing
         ' RELATIONSHIPS is a nested collection, so its value is a list of child DataFormItems
         ' rather than a scalar.
         If dfi.TryGetValue("RELATIONSHIPS", val) Then
            If val IsNot Nothing Then
               valueObject = val.Value
               If valueObject IsNot Nothing AndAlso valueObject IsNot DBNull.Value Then
                  ' Items is resolved by late binding at run time because valueObject is typed
                  ' Object.
                  valueObject = valueObject.Items
                  If valueObject IsNot Nothing Then
                     ' Rows are rebuilt in item order and the whole array replaces any earlier
                     ' one; an empty Items list yields an empty array, while a Nothing Items list
                     ' leaves RELATIONSHIPS unchanged.
                     Dim genericList As List(Of MatchingGiftConditionEditForm2Data.RELATIONSHIPS_DATAITEM) = New List(Of MatchingGiftConditionEditForm2Data.RELATIONSHIPS_DATAITEM)()
                     For Each childDfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In CType(valueObject, System.Collections.IEnumerable)
                        Dim fd As MatchingGiftConditionEditForm2Data.RELATIONSHIPS_DATAITEM = New MatchingGiftConditionEditForm2Data.RELATIONSHIPS_DATAITEM
                        fd.SetValues(childDfi)
                        genericList.Add(fd)
                     Next
                     valueObject = genericList.ToArray()
                     Me.RELATIONSHIPS = CType(valueObject, MatchingGiftConditionEditForm2Data.RELATIONSHIPS_DATAITEM())
                  End If
               End If
            End If
         End If
         i = 0
         ' For example, a stored 1 becomes Tax_Deductible_Portion_Only.
         If dfi.TryGetValueForPropertyAssignment("MATCHTYPECODE", i) Then
            Me.MATCHTYPECODE = CType(i, MatchingGiftConditionEditForm2Data.MATCHTYPECODEVALUES)
         End If
         valueObject = Nothing
         val = Nothing
         If dfi.TryGetValue("REVENUETYPECODE", val) Then
            If val IsNot Nothing Then
               valueObject = val.Value
               If valueObject IsNot Nothing AndAlso valueObject IsNot DBNull.Value Then
                  If valueObject.GetType Is GetType(String) Then
                     ' The Short returned for text input is cast straight to the enum, so "9"
                     ' gives Sponsorships and "0" gives Gifts.
                     Me.REVENUETYPECODE = CType(DataListUtility.DataListStringValueToShort(CType(valueObject, String)), MatchingGiftConditionEditForm2Data.REVENUETYPECODEVALUES)
                  Else
                     Me.REVENUETYPECODE = CType(valueObject, MatchingGiftConditionEditForm2Data.REVENUETYPECODEVALUES)
                  End If
               End If
            End If
         End If
         guid = System.Guid.Empty
         If dfi.TryGetValueForPropertyAssignment("BASECURRENCYID", guid) Then
            Me.BASECURRENCYID = guid
         End If
      End Sub

      ''' <summary>
      ''' Nullable properties without a value box to Nothing, so SetValueIfNotNull receives Nothing
      ''' for them.
      ''' </summary>
      Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
         Dim dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
         Dim valueObject As Object = Nothing
         valueObject = Me.MATCHINGGIFTCONDITIONTYPECODEID
         dfi.SetValueIfNotNull("MATCHINGGIFTCONDITIONTYPECODEID", valueObject)
         ' MATCHINGFACTOR boxes to a non-null Decimal, so a value, 0 by default, is always passed
         ' along.
         valueObject = Me.MATCHINGFACTOR
         dfi.SetValueIfNotNull("MATCHINGFACTOR", valueObject)
         valueObject = Me.MINMATCHPERGIFT
         dfi.SetValueIfNotNull("MINMATCHPERGIFT", valueObject)
         valueObject = Me.MAXMATCHPERGIFT
         dfi.SetValueIfNotNull("MAXMATCHPERGIFT", valueObject)
         valueObject = Me.MAXMATCHANNUAL
         dfi.SetValueIfNotNull("MAXMATCHANNUAL", valueObject)
         valueObject = Me.MAXMATCHTOTAL
         dfi.SetValueIfNotNull("MAXMATCHTOTAL", valueObject)
         valueObject = Me.NOTES
         dfi.SetValueIfNotNull("NOTES", valueObject)
         valueObject = Me.RELATIONSHIPS
         ' Each row is turned into its own child DataFormItem in array order; when RELATIONSHIPS
         ' is Nothing, Nothing is passed on for the field.
         If valueObject IsNot Nothing AndAlso valueObject IsNot DBNull.Value Then
            Dim genericList As List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem) = New List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            For Each childData As MatchingGiftConditionEditForm2Data.RELATIONSHIPS_DATAITEM In CType(valueObject, System.Collections.IEnumerable)
               Dim childDfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = childData.BuildDataFormItemForSave
               genericList.Add(childDfi)
            Next
            valueObject = genericList.ToArray()
         End If
         dfi.SetValueIfNotNull("RELATIONSHIPS", valueObject)
         ' Enums box to non-null values, so MATCHTYPECODE and REVENUETYPECODE are always passed
         ' along, defaulting to Full_Gift_Amount and Gifts.
         valueObject = Me.MATCHTYPECODE
         dfi.SetValueIfNotNull("MATCHTYPECODE", valueObject)
         valueObject = Me.REVENUETYPECODE
         dfi.SetValueIfNotNull("REVENUETYPECODE", valueObject)
         Return dfi
      End Function

      ''' <summary>
      ''' Routes the base class's load entry point into the same field-by-field SetValues used by
      ''' the constructors.
      ''' </summary>
      Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
         SetValues(dataFormItem)
      End Sub

      ''' <summary>
      ''' One relationship row of the form. Its members are Friend so that the outer class can fill
      ''' and save each row.
      ''' </summary>
      Public NotInheritable Class RELATIONSHIPS_DATAITEM

         Public Property ID() As System.Nullable(Of System.Guid)

         Public Property RELATIONSHIPTYPECODEID() As System.Nullable(Of System.Guid)

         Public Property JOBSCHEDULECODEID() As System.Nullable(Of System.Guid)

         Public Property CAREERLEVELCODEID() As System.Nullable(Of System.Guid)

         ''' <summary>
         ''' Each GUID is copied only when the item reports a value for it, and guid is reset
         ''' between fields so one field's value can't carry into the next.
         ''' </summary>
         Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            Dim valueObject As Object = Nothing
            Dim val As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
            Dim guid As System.Guid = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("ID", guid) Then
               Me.ID = guid
            End If
            guid = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPTYPECODEID", guid) Then
               Me.RELATIONSHIPTYPECODEID = guid
            End If
            guid = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("JOBSCHEDULECODEID", guid) Then
               Me.JOBSCHEDULECODEID = guid
            End If
            guid = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("CAREERLEVELCODEID", guid) Then
               Me.CAREERLEVELCODEID = guid
            End If
         End Sub

         ''' <summary>
         ''' Rows with empty GUID properties box them to Nothing, so SetValueIfNotNull receives
         ''' Nothing for those fields.
         ''' </summary>
         Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim valueObject As Object = Nothing
            valueObject = Me.ID
            dfi.SetValueIfNotNull("ID", valueObject)
            valueObject = Me.RELATIONSHIPTYPECODEID
            dfi.SetValueIfNotNull("RELATIONSHIPTYPECODEID", valueObject)
            valueObject = Me.JOBSCHEDULECODEID
            dfi.SetValueIfNotNull("JOBSCHEDULECODEID", valueObject)
            valueObject = Me.CAREERLEVELCODEID
            dfi.SetValueIfNotNull("CAREERLEVELCODEID", valueObject)
            Return dfi
         End Function

      End Class

   End Class

End Namespace
