Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms
Namespace EditForms.Queue
 
   
   '''<summary>
   '''Provides a service-proxy oriented view of the datalistview information for calling 
   ''' services on the server.
   '''</summary>
   <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class QueueBusinessProcessEditFormData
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
         ' The record ID is taken from the request, so it is kept even when the reply carries no
         ' form item.
         MyBase.New(request.RecordID)
         ' A null reply or a missing form item leaves NAME, DESCRIPTION, STEPS and SITEID at
         ' Nothing.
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
         ' A null item gives an empty wrapper instead of an exception.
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
         ' The string overload is inherited. Only the DataFormItem overload is overridden below.
         Me.SetValuesFromDataFormItem(dataFormItemXml)
      End Sub

      Public Property NAME  As [String]
      
      Public Property DESCRIPTION  As [String]
      
      ''' <summary>
      ''' STEPS is a public field, not a property. It stays Nothing until a load finds the list.
      ''' </summary>
      Public STEPS() As STEPS_DATAITEM
      
      Public Property SITEID  As Nullable(Of Guid)
      
      ''' <summary>
      ''' The instance ID of this dataform.
      ''' </summary>
      Public Overrides ReadOnly Property DataFormInstanceID As Guid
         Get
            ' Read from QueueBusinessProcessEditForm.SpecId, so both classes always agree on the
            ' form.
            Return QueueBusinessProcessEditForm.SpecId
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
         ' All four fields are written for save, including every step in STEPS.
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
         Dim output_NAME = DirectCast(Nothing, [String])
         Dim output_DESCRIPTION = DirectCast(Nothing, [String])
         
         
         '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
         ' Populate the QueueBusinessProcessEditFormData object with the values from the dataform.
         '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
         
         ' Populate the NAME property here.
         output_NAME = Nothing
         ' NAME and DESCRIPTION are assigned only when their lookups return True.
         If (dfi.TryGetValueForPropertyAssignment("NAME",output_NAME)) Then
             Me.NAME = output_NAME
         End If
         
         ' Populate the DESCRIPTION property here.
         output_DESCRIPTION = Nothing
         If (dfi.TryGetValueForPropertyAssignment("DESCRIPTION",output_DESCRIPTION)) Then
             Me.DESCRIPTION = output_DESCRIPTION
         End If
         
         value = Nothing
         ffv = Nothing
         ' If STEPS is absent, null, DBNull, or has Nothing as Items, the array keeps its earlier
         ' value. An empty Items gives a zero-length array.
         If (dfi.TryGetValue("STEPS",ffv)) Then
             If (Not  (ffv) Is Nothing) Then
                 value = ffv.Value
                 If (Not  (value) Is Nothing AndAlso Not value Is DBNull.Value) Then
                     ' value is Object, so Items is bound late at run time. A value without an
                     ' Items member throws here.
                     value = value.Items
                     If (Not  (value) Is Nothing) Then
                         '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                         ' Our field values should be placed into a generic list object
                         ' and then converted into an array. 
                         '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                         Dim itemList As New Global.System.Collections.Generic.List(Of STEPS_DATAITEM)()
                         ' Each element must be a DataFormItem. Steps keep the server's order, and
                         ' SEQUENCE is read as a separate value rather than used to sort.
                         For Each formItem As DataFormItem In CType(value, Global.System.Collections.IEnumerable)
                             Dim item As New STEPS_DATAITEM()
                             item.SetValues(formItem)
                             itemList.Add(item)
                         Next
                         value = itemList.ToArray()
                         ' The new array replaces any earlier one; it is not merged with it.
                         Me.STEPS = CType(value, STEPS_DATAITEM())
                     End If
                 End If
             End If
         End If
         
         ' Populate the SITEID property here.
         Dim SITEID_out = System.Guid.Empty
         ' SITEID stays Nothing unless the lookup returns True. Guid.Empty is only the seed for
         ' the out argument.
         If (dfi.TryGetValueForPropertyAssignment("SITEID", SITEID_out)) Then
            Me.SITEID = SITEID_out
         End If
      
      End Sub
      
      
      '''<summary>
      '''Builds a dataformitem for save. 
      '''</summary>
      Private Function BuildDataFormItemForSave() As DataFormItem
         ' The item starts empty, and each field is added in turn below.
         Dim dfi As New DataFormItem
         Dim value As Object = Nothing
         '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
         ' Add the values for the QueueBusinessProcessEditFormData properties to the form 
         '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

         '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
         ' Add the NAME field value using SetValueIfNotNull.
         value = NAME
         dfi.SetValueIfNotNull("NAME", value)
         '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
         ' Add the DESCRIPTION field value using SetValueIfNotNull.
         value = DESCRIPTION
         dfi.SetValueIfNotNull("DESCRIPTION", value)
         '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
         ' Save the STEPS field value.
         '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
         value = STEPS
         ' A Nothing STEPS array is passed on as Nothing. An empty array becomes an empty
         ' DataFormItem array.
         If (Not  (value) Is Nothing AndAlso Not value Is DBNull.Value) Then
             Dim objectItems As New Global.System.Collections.Generic.List(Of DataFormItem)
             ' Each step is saved through its own builder, in array order. Every element must be
             ' non-null, because a Nothing element throws when its builder is called.
             For Each item As STEPS_DATAITEM In CType(value, Global.System.Collections.IEnumerable)
                 objectItems.Add(item.BuildDataFormItemForSave())
             Next
             ' Converts the list to an array, because the field is sent as an array of
             ' DataFormItem rather than as STEPS_DATAITEM objects.
             value = objectItems.ToArray()
         End If
         dfi.SetValueIfNotNull("STEPS", value)
         '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
         ' Add the SITEID field value using SetValueIfNotNull.
         value = SITEID
         dfi.SetValueIfNotNull("SITEID", value)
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
      '''A strongly-typed representation of the List Group 'STEPS' found on the generated Xml definition.
      '''</summary>
      Public NotInheritable Class STEPS_DATAITEM
         ''' <summary>
         ''' BUSINESSPROCESSID and PARAMETERSETID are nullable, so a step loaded without them keeps
         ''' Nothing rather than Guid.Empty.
         ''' </summary>
         Public Property BUSINESSPROCESSID  As Nullable(Of Guid)
         
         Public Property PARAMETERSETID  As Nullable(Of Guid)
         
         Public Property BUSINESSPROCESSNAME  As [String]
         
         Public Property PARAMETERSETNAME  As [String]
         
         Public Property CONTINUEONFAILURE  As Nullable(Of Boolean)
         
         Public Property SEQUENCE  As Nullable(Of Int32)
         
         '''<summary>
         '''loads the field values from a dataform.
         '''</summary>
         '''<param name="dfi">The form instance that holds the data.</param>
         Friend Sub SetValues(dfi As DataFormItem)
            ' First declare a few intermediate variables that we'll use to get the values
            ' out of the DataFormItem.
            Dim value As Object = Nothing
            Dim ffv = DirectCast(Nothing, DataFormFieldValue)
            ' Assigning Nothing to a non-nullable Boolean gives False, so this seed is False and
            ' not null. CONTINUEONFAILURE itself is still set only when the lookup returns True.
            Dim output_CONTINUEONFAILURE As [Boolean] = Nothing
            Dim output_BUSINESSPROCESSNAME = DirectCast(Nothing, [String])
            Dim output_PARAMETERSETNAME = DirectCast(Nothing, [String])
            
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            ' Populate this item with the values from the dataform.
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            
            ' Populate the BUSINESSPROCESSID property here.
            Dim BUSINESSPROCESSID_out = System.Guid.Empty
            If (dfi.TryGetValueForPropertyAssignment("BUSINESSPROCESSID", BUSINESSPROCESSID_out)) Then
               Me.BUSINESSPROCESSID = BUSINESSPROCESSID_out
            End If
         
            ' Populate the PARAMETERSETID property here.
            Dim PARAMETERSETID_out = System.Guid.Empty
            If (dfi.TryGetValueForPropertyAssignment("PARAMETERSETID", PARAMETERSETID_out)) Then
               Me.PARAMETERSETID = PARAMETERSETID_out
            End If
         
            ' Populate the BUSINESSPROCESSNAME property here.
            output_BUSINESSPROCESSNAME = Nothing
            If (dfi.TryGetValueForPropertyAssignment("BUSINESSPROCESSNAME",output_BUSINESSPROCESSNAME)) Then
                Me.BUSINESSPROCESSNAME = output_BUSINESSPROCESSNAME
            End If
            
            ' Populate the PARAMETERSETNAME property here.
            output_PARAMETERSETNAME = Nothing
            If (dfi.TryGetValueForPropertyAssignment("PARAMETERSETNAME",output_PARAMETERSETNAME)) Then
                Me.PARAMETERSETNAME = output_PARAMETERSETNAME
            End If
            
            ' Populate the CONTINUEONFAILURE property here.
            output_CONTINUEONFAILURE = Nothing
            ' Resetting the seed to Nothing sets it to False again. The property stays Nothing if
            ' the lookup fails.
            If (dfi.TryGetValueForPropertyAssignment("CONTINUEONFAILURE",output_CONTINUEONFAILURE)) Then
                Me.CONTINUEONFAILURE = output_CONTINUEONFAILURE
            End If
            
            value = Nothing
            ffv = Nothing
            ' Populate the SEQUENCE property here.
            If (dfi.TryGetValue("SEQUENCE",ffv)) Then
                If (Not  (ffv) Is Nothing) Then
                    value = ffv.Value
                    If (Not  (value) Is Nothing AndAlso Not value Is DBNull.Value) Then
                        ' SEQUENCE can arrive either as a string or as a value that already has a
                        ' type. The two cases are converted differently.
                        If TypeOf(value) Is String Then
                            ' Strings are converted by DataListUtility.DataListStringValueToInt
                            ' rather than by a direct cast.
                            Me.SEQUENCE = DataListUtility.DataListStringValueToInt(CType(value, String))
                        Else
                            ' Non-string values are converted to Nullable(Of Int32) at run time. A
                            ' value that cannot convert, such as a Guid, throws here.
                            Me.SEQUENCE = value
                        End If
                    End If
                End If
            End If
            
         End Sub
         
         
         '''<summary>
         '''Builds a dataformitem for save. 
         '''</summary>
         Friend Function BuildDataFormItemForSave() As DataFormItem
            ' Each of the six fields is added in the same order in which the properties are
            ' declared.
            Dim dfi As New DataFormItem
            Dim value As Object = Nothing
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            ' Add the BUSINESSPROCESSID field value.
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            value = BUSINESSPROCESSID
            dfi.SetValueIfNotNull("BUSINESSPROCESSID", value)

            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            ' Add the PARAMETERSETID field value.
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            value = PARAMETERSETID
            dfi.SetValueIfNotNull("PARAMETERSETID", value)

            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            ' Add the BUSINESSPROCESSNAME using SetValueIfNotNull.
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            value = BUSINESSPROCESSNAME
            dfi.SetValueIfNotNull("BUSINESSPROCESSNAME", value)
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            ' Add the PARAMETERSETNAME using SetValueIfNotNull.
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            value = PARAMETERSETNAME
            dfi.SetValueIfNotNull("PARAMETERSETNAME", value)
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            ' Add the CONTINUEONFAILURE using SetValueIfNotNull.
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            value = CONTINUEONFAILURE
            dfi.SetValueIfNotNull("CONTINUEONFAILURE", value)
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            ' Add the SEQUENCE field value using SetValueIfNotNull.
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            value = SEQUENCE
            ' SEQUENCE is sent exactly as it is held. No numbering or reordering of steps happens
            ' here.
            dfi.SetValueIfNotNull("SEQUENCE", value)
            Return dfi
         End Function
         
         
      End Class
      
   End Class
   

End Namespace
