Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms
Namespace EditForms.ReportServerCredentials
 
   
   '''<summary>
   '''Provides a service-proxy oriented view of the datalistview information for calling 
   ''' services on the server.
   '''</summary>
   <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ReportServerCredentialsEditFormData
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
         ' The record ID comes from the request, so it is kept even when the reply carries no form
         ' item.
         MyBase.New(request.RecordID)
         ' A null reply or a missing form item leaves USERNAME and PASSWORD at Nothing.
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

      Public Property USERNAME  As [String]
      
      Public Property PASSWORD  As [String]
      
      ''' <summary>
      ''' The instance ID of this dataform.
      ''' </summary>
      Public Overrides ReadOnly Property DataFormInstanceID As Guid
         Get
            ' Read from ReportServerCredentialsEditForm.SpecId, so both classes always agree on
            ' the form.
            Return ReportServerCredentialsEditForm.SpecId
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
         Dim output_USERNAME = DirectCast(Nothing, [String])
         Dim output_PASSWORD = DirectCast(Nothing, [String])
         
         
         '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
         ' Populate the ReportServerCredentialsEditFormData object with the values from the dataform.
         '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
         
         ' Populate the USERNAME property here.
         output_USERNAME = Nothing
         ' Each string is assigned only when its lookup returns True. Otherwise it keeps its
         ' previous value.
         If (dfi.TryGetValueForPropertyAssignment("USERNAME",output_USERNAME)) Then
             Me.USERNAME = output_USERNAME
         End If
         
         ' Populate the PASSWORD property here.
         output_PASSWORD = Nothing
         ' PASSWORD is held and moved as a plain String field, the same way as USERNAME.
         If (dfi.TryGetValueForPropertyAssignment("PASSWORD",output_PASSWORD)) Then
             Me.PASSWORD = output_PASSWORD
         End If
         
      
      End Sub
      
      
      '''<summary>
      '''Builds a dataformitem for save. 
      '''</summary>
      Private Function BuildDataFormItemForSave() As DataFormItem
         ' The item starts empty and receives only USERNAME and PASSWORD.
         Dim dfi As New DataFormItem
         Dim value As Object = Nothing
         '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
         ' Add the values for the ReportServerCredentialsEditFormData properties to the form 
         '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

         '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
         ' Save the USERNAME field value.
         '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
         value = USERNAME
         dfi.SetValueIfNotNull("USERNAME", value)
         
         '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
         ' Save the PASSWORD field value.
         '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
         value = PASSWORD
         ' PASSWORD is sent with the same call as USERNAME. No other handling of it happens in
         ' this class.
         dfi.SetValueIfNotNull("PASSWORD", value)
         
         Return dfi
      End Function

      '''<summary>
      '''<para>loads the field values from a dataform item.</para>
      '''</summary>
      '''<param name="dataFormItem">The form instance that holds the data.</param>
      Overrides Sub SetValuesFromDataFormItem(dataFormItem As DataFormItem)
         SetValues(dataFormItem)
      End Sub
      
      
   End Class
   

End Namespace
