Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms
Namespace EditForms.PageTab
 
   
   '''<summary>
   '''Provides a service-proxy oriented view of the datalistview information for calling 
   ''' services on the server.
   '''</summary>
   <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class PageTabSectionsEditFormData
      Inherits EditFormData
      
      ''' <summary>
      ''' Instantiates an EditFormData object.
      ''' </summary>
      Public Sub New()
         ' Passes a null record ID, so a form built this way starts with no record ID.
         MyBase.New(DirectCast(Nothing, [String]))
      End Sub
      
      ''' <summary>
      ''' Instantiates an EditFormData object.
      ''' </summary>
      ''' <param name='reply'>Reply from <see cref="DataFormLoadMessage"/>.</param>
      ''' <param name='request'>Request to which the reply was made.</param>
      Friend Sub New(reply As DataFormLoadReply, request As DataFormLoadRequest)
         ' The record ID comes from the request, not the reply, so the wrapper keeps the requested
         ' ID even when the reply holds no data.
         MyBase.New(request.RecordID)
         ' A null reply, or a reply without a form item, leaves every field at Nothing instead of
         ' throwing.
         If (Not (reply) Is Nothing AndAlso Not (reply.DataFormItem) Is Nothing) Then
            SetValues(reply.DataFormItem)
         End If
      End Sub
      
      ''' <summary>
      ''' Instantiates an EditFormData object from an existing DataFormInstance object.
      ''' </summary>
      ''' <param name='dfi'>Data form instance object.</param>
      Public Sub New(dfi As DataFormItem)
         MyBase.New
         ' A null item gives an empty wrapper rather than an exception.
         If (Not (dfi) Is Nothing) Then
            SetValues(dfi)
         End If
      End Sub
      
      ''' <summary>
      ''' Instantiates an EditFormData object from the XML representation of a DataFormItem.
      ''' </summary>
      ''' <param name='dataFormItemXml'> XML representation of a DataFormItem.</param>
      Public Sub New(dataFormItemXml As [String])
         MyBase.New
         ' The string overload is inherited from EditFormData. This class overrides only the
         ' DataFormItem overload, which forwards to SetValues.
         Me.SetValuesFromDataFormItem(dataFormItemXml)
      End Sub

      Public Property PAGECONTEXTRECORDTYPEID  As Nullable(Of Guid)
      
      Public Property PAGEEXPRESSIONDATAFORMID  As Nullable(Of Guid)
      
      ''' <summary>
      ''' PAGEEXPRESSIONDATAFORMS and TRANSLATIONS are public fields, not properties. Each stays
      ''' Nothing until a load finds that list.
      ''' </summary>
      Public PAGEEXPRESSIONDATAFORMS() As PAGEEXPRESSIONDATAFORMS_DATAITEM
      
      Public Property PAGETABXML  As [String]
      
      Public TRANSLATIONS() As TRANSLATIONS_DATAITEM
      
      ''' <summary>
      ''' The instance ID of this dataform.
      ''' </summary>
      Public Overrides ReadOnly Property DataFormInstanceID As Guid
         Get
            ' The value is read from PageTabSectionsEditForm.SpecId, so this data class always
            ' names the same form as the load class.
            Return PageTabSectionsEditForm.SpecId
         End Get
      End Property
      
      ''' <summary>
      ''' Creates a <see cref="DataFormItem"/> with all the values for this form populated.
      ''' </summary>
      ''' <returns>A <see cref="DataFormItem"/> containing the values from this form.</returns>
      ''' <remarks>
      ''' A DataFormItem created via this method should only be used to save data. If the
      ''' intent is save data, LoadForm is easier and produces a more efficient DataFormItem.
      ''' </remarks>
      Public Overrides Function ToDataFormItem() As DataFormItem
         ' Only PAGETABXML is written for save. Values loaded into the other four members are not
         ' sent back.
         Return BuildDataFormItemForSave
      End Function 
      
      '''<summary>
      '''loads the field values from a dataform.
      '''</summary>
      '''<param name="dfi">The form instance that holds the data.</param>
      Friend Overloads Sub SetValues(dfi As DataFormItem)
         ' First declare a few intermediate variables that we'll use to get the values
         ' out of the DataFormItem.
         Dim value As Object = Nothing
         Dim ffv = DirectCast(Nothing, DataFormFieldValue)
         Dim output_PAGETABXML = DirectCast(Nothing, [String])
         
         
         '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
         ' Populate the PageTabSectionsEditFormData object with the values from the dataform.
         '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
         
         ' Populate the PAGECONTEXTRECORDTYPEID property here.
         Dim PAGECONTEXTRECORDTYPEID_out = System.Guid.Empty
         ' The property is assigned only when the lookup returns True. On a failed lookup it stays
         ' Nothing; Guid.Empty only seeds the out argument and is never stored.
         If (dfi.TryGetValueForPropertyAssignment("PAGECONTEXTRECORDTYPEID", PAGECONTEXTRECORDTYPEID_out)) Then
            Me.PAGECONTEXTRECORDTYPEID = PAGECONTEXTRECORDTYPEID_out
         End If
         
         ' Populate the PAGEEXPRESSIONDATAFORMID property here.
         Dim PAGEEXPRESSIONDATAFORMID_out = System.Guid.Empty
         If (dfi.TryGetValueForPropertyAssignment("PAGEEXPRESSIONDATAFORMID", PAGEEXPRESSIONDATAFORMID_out)) Then
            Me.PAGEEXPRESSIONDATAFORMID = PAGEEXPRESSIONDATAFORMID_out
         End If
         
         value = Nothing
         ffv = Nothing
         ' If the field is absent or null, or is DBNull, or its Items is Nothing, the array keeps
         ' its earlier value. If Items is empty, the result is a zero-length array.
         If (dfi.TryGetValue("PAGEEXPRESSIONDATAFORMS",ffv)) Then
             If (Not  (ffv) Is Nothing) Then
                 value = ffv.Value
                 If (Not  (value) Is Nothing AndAlso Not value Is DBNull.Value) Then
                     ' value is typed Object, so Items is resolved late at run time. A value with
                     ' no Items member throws here.
                     value = value.Items
                     If (Not  (value) Is Nothing) Then
                         '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                         ' Our field values should be placed into a generic list object
                         ' and then converted into an array. 
                         '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                         Dim itemList As New Global.System.Collections.Generic.List(Of PAGEEXPRESSIONDATAFORMS_DATAITEM)()
                         ' Every element must be a DataFormItem, or the loop's cast throws. Items
                         ' keep the order in which the server returned them.
                         For Each formItem As DataFormItem In CType(value, Global.System.Collections.IEnumerable)
                             Dim item As New PAGEEXPRESSIONDATAFORMS_DATAITEM()
                             item.SetValues(formItem)
                             itemList.Add(item)
                         Next
                         value = itemList.ToArray()
                         ' The new array replaces any earlier array; it is not merged with it.
                         Me.PAGEEXPRESSIONDATAFORMS = CType(value, PAGEEXPRESSIONDATAFORMS_DATAITEM())
                     End If
                 End If
             End If
         End If
         
         ' Populate the PAGETABXML property here.
         output_PAGETABXML = Nothing
         ' As with the Guid fields, PAGETABXML is changed only when the lookup returns True.
         If (dfi.TryGetValueForPropertyAssignment("PAGETABXML",output_PAGETABXML)) Then
             Me.PAGETABXML = output_PAGETABXML
         End If
         
         value = Nothing
         ffv = Nothing
         ' Handles nulls, DBNull and empty lists in the same way as PAGEEXPRESSIONDATAFORMS above.
         If (dfi.TryGetValue("TRANSLATIONS",ffv)) Then
             If (Not  (ffv) Is Nothing) Then
                 value = ffv.Value
                 If (Not  (value) Is Nothing AndAlso Not value Is DBNull.Value) Then
                     value = value.Items
                     If (Not  (value) Is Nothing) Then
                         '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                         ' Our field values should be placed into a generic list object
                         ' and then converted into an array. 
                         '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                         Dim itemList As New Global.System.Collections.Generic.List(Of TRANSLATIONS_DATAITEM)()
                         For Each formItem As DataFormItem In CType(value, Global.System.Collections.IEnumerable)
                             Dim item As New TRANSLATIONS_DATAITEM()
                             item.SetValues(formItem)
                             itemList.Add(item)
                         Next
                         value = itemList.ToArray()
                         Me.TRANSLATIONS = CType(value, TRANSLATIONS_DATAITEM())
                     End If
                 End If
             End If
         End If
      
      End Sub
      
      
      '''<summary>
      '''Builds a dataformitem for save. 
      '''</summary>
      Private Function BuildDataFormItemForSave() As DataFormItem
         ' The item starts empty and receives only PAGETABXML. A field that is not added here
         ' cannot be changed through this wrapper.
         Dim dfi As New DataFormItem
         Dim value As Object = Nothing
         '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
         ' Add the values for the PageTabSectionsEditFormData properties to the form 
         '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

         '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
         ' The following fields are not savable so we don't add them:
         ' PAGECONTEXTRECORDTYPEID, PAGEEXPRESSIONDATAFORMID, PAGEEXPRESSIONDATAFORMS
         '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
         ' Add the PAGETABXML field value using SetValueIfNotNull.
         value = PAGETABXML
         dfi.SetValueIfNotNull("PAGETABXML", value)
         '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
         ' The following field is not savable so we don't add it.
         ' Field_Name = TRANSLATIONS 
         '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
         Return dfi
      End Function

      '''<summary>
      '''<para>loads the field values from a dataform item.</para>
      '''</summary>
      '''<param name="dataFormItem">The form instance that holds the data.</param>
      Overrides Sub SetValuesFromDataFormItem(dataFormItem As DataFormItem)
         SetValues(dataFormItem)
      End Sub
      
      
      '''<summary>
      '''A strongly-typed representation of the List Group 'PAGEEXPRESSIONDATAFORMS' found on the generated Xml definition.
      '''</summary>
      Public NotInheritable Class PAGEEXPRESSIONDATAFORMS_DATAITEM
         ''' <summary>
         ''' This field is loaded but never saved, because the item's save builder adds nothing.
         ''' </summary>
         Public Property DATAFORMINSTANCEID  As Nullable(Of Guid)
         
         '''<summary>
         '''loads the field values from a dataform.
         '''</summary>
         '''<param name="dfi">The form instance that holds the data.</param>
         Friend Sub SetValues(dfi As DataFormItem)
            ' First declare a few intermediate variables that we'll use to get the values
            ' out of the DataFormItem.
            Dim value As Object = Nothing
            Dim ffv = DirectCast(Nothing, DataFormFieldValue)
            
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            ' Populate this item with the values from the dataform.
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            
            ' Populate the DATAFORMINSTANCEID property here.
            Dim DATAFORMINSTANCEID_out = System.Guid.Empty
            If (dfi.TryGetValueForPropertyAssignment("DATAFORMINSTANCEID", DATAFORMINSTANCEID_out)) Then
               Me.DATAFORMINSTANCEID = DATAFORMINSTANCEID_out
            End If
         
         End Sub
         
         
         '''<summary>
         '''Builds a dataformitem for the save. 
         '''</summary>
         Friend Function BuildDataFormItemForSave() As DataFormItem
            ' Returns an empty item, since DATAFORMINSTANCEID is the only field and it is not
            ' saved.
            Dim dfi As New DataFormItem
            
            Dim value As Object = Nothing

            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            ' The following field is not savable so we don't add it.
            ' Field_Name = DATAFORMINSTANCEID 
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            Return dfi
         End Function
         
         
      End Class
      
      ''' <summary>
      ''' A strongly-typed representation of the List Group 'TRANSLATIONS' found on the generated Xml definition.
      ''' </summary>
      Public NotInheritable Class TRANSLATIONS_DATAITEM
         Public Property KEYVALUE  As [String]
         
         Public Property DESCRIPTION  As [String]
         
         '''<summary>
         '''loads the field values from a dataform.
         '''</summary>
         '''<param name="dfi">The form instance that holds the data.</param>
         Friend Sub SetValues(dfi As DataFormItem)
            ' First declare a few intermediate variables that we'll use to get the values
            ' out of the DataFormItem.
            Dim value As Object = Nothing
            Dim ffv = DirectCast(Nothing, DataFormFieldValue)
            Dim output_KEYVALUE = DirectCast(Nothing, [String])
            Dim output_DESCRIPTION = DirectCast(Nothing, [String])
            
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            ' Populate this item with the values from the dataform.
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            
            ' Populate the KEYVALUE property here.
            output_KEYVALUE = Nothing
            ' Each string is assigned only when its lookup returns True. Otherwise it keeps its
            ' previous value.
            If (dfi.TryGetValueForPropertyAssignment("KEYVALUE",output_KEYVALUE)) Then
                Me.KEYVALUE = output_KEYVALUE
            End If
            
            ' Populate the DESCRIPTION property here.
            output_DESCRIPTION = Nothing
            If (dfi.TryGetValueForPropertyAssignment("DESCRIPTION",output_DESCRIPTION)) Then
                Me.DESCRIPTION = output_DESCRIPTION
            End If
            
         End Sub
         
         
         '''<summary>
         '''Builds a dataformitem for save. 
         '''</summary>
         Friend Function BuildDataFormItemForSave() As DataFormItem
            ' KEYVALUE and DESCRIPTION are the only fields this item sends.
            Dim dfi As New DataFormItem
            
            Dim value As Object = Nothing

            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            ' Save the KEYVALUE field value.
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            value = KEYVALUE
            dfi.SetValueIfNotNull("KEYVALUE", value)
            
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            ' Save the DESCRIPTION field value.
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            value = DESCRIPTION
            dfi.SetValueIfNotNull("DESCRIPTION", value)
            
            Return dfi
         End Function
         
         
      End Class
      
   End Class
   

End Namespace
