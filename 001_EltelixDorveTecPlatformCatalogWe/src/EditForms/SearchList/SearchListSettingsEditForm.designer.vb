#If Not DISABLE_WEBJS_BBMETAL Then

Option Explicit On
Option Compare Binary
Imports System
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports System.CodeDom.Compiler
Namespace EditForms.SearchList

    ''' <summary>
    ''' Generated data form class.
    ''' </summary>
    ''' <remarks>
    ''' This class contains the following members:
    ''' </remarks>
    ''' <list type="bullet">
    ''' <item><description><see cref="SearchListSettingsEditFormData.OUTPUTFIELDS_DATAITEM">Table: OUTPUTFIELDS</see></description></item>
    ''' <item><description><see cref="SearchListSettingsEditFormData.SETTINGSXML">Public data form field: SETTINGSXML</see></description></item>
    ''' <item><description><see cref="SearchListSettingsEditFormData.SEARCHLISTNAME">Public data form field: SEARCHLISTNAME</see></description></item>
    ''' <item><description><see cref="SearchListSettingsEditFormData.FILTERFIELDS_DATAITEM">Table: FILTERFIELDS</see></description></item>
    ''' </list>
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class SearchListSettingsEditForm
        Private Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Gets the data form instance id that identifies the <c>SearchListSettingsEditForm</c> data form.
        ''' </summary>
        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return _specId
            End Get
        End Property


        Private Shared ReadOnly _specId As System.Guid

        ''' <summary>
        ''' Creates a new <see cref="ServiceProxy.DataFormLoadRequest"></see> instance that may be used to load the <c>SearchListSettingsEditForm</c> data form.
        ''' </summary>
        ''' <param name="provider">A security token for accessing web services.</param>
        Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
            Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function

        ''' <summary>
        ''' Load the <c>SearchListSettingsEditForm</c> data form.
        ''' </summary>
        ''' <param name="provider">A security token for accessing web services.</param>
        ''' <param name="recordID">The record that this data form will display.  When the record is <c>nothing</c>
        ''' or is an empty string, the new record editor for the data form is displayed.  When the record is not empty,
        ''' the data is loaded from the database and the existing record editor for the data form is displayed.</param>
        ''' <returns>
        ''' The data form data.
        ''' </returns>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As System.String) As SearchListSettingsEditFormData
            Dim request As ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
            request.RecordID = recordID
            Return LoadData(provider, request)
        End Function

        ''' <summary>
        ''' Load the <c>SearchListSettingsEditForm</c> data form.
        ''' </summary>
        ''' <param name="provider">A security token for accessing web services.</param>
        ''' <param name="request">The <see cref="ServiceProxy.DataFormLoadRequest"></see> request parameters used to load the data form.</param>
        ''' <returns>
        ''' The data form data.
        ''' </returns>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataFormLoadRequest) As SearchListSettingsEditFormData
            Return DataFormServices.GetFormData(Of SearchListSettingsEditFormData)(provider, request)
        End Function
    End Class


    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class SearchListSettingsEditFormData
        Inherits EditFormData
        Friend Sub New(ByVal reply As ServiceProxy.DataFormLoadReply, ByVal request As ServiceProxy.DataFormLoadRequest)
            MyBase.New(request.RecordID)
            If ((Not (reply) Is Nothing) AndAlso (Not (reply.DataFormItem) Is Nothing)) Then
                SetValues(reply.DataFormItem)
            End If
        End Sub

        ''' <summary>
        ''' Create a new data form instance.
        ''' </summary>
        Public Sub New()
            MyBase.New(CType(Nothing, String))
        End Sub

        ''' <summary>
        ''' Create a new data form instance and populate it with the supplied <see cref="DataFormItem"/>.
        ''' </summary>
        Public Sub New(ByVal dfi As DataFormItem)
            If (Not (dfi) Is Nothing) Then
                SetValues(dfi)
            End If
        End Sub

        ''' <summary>
        ''' Create a new data form instance and populate it with the supplied <c>DataFormItem</c> xml.
        ''' </summary>
        Public Sub New(ByVal dataFormItemXml As String)
            SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

        ''' <summary>
        ''' The value of the <c>OUTPUTFIELDS</c> table.  
        ''' </summary>
        Public OUTPUTFIELDS As OUTPUTFIELDS_DATAITEM()

        ''' <summary>
        ''' The value of the <c>SETTINGSXML</c> field.  
        ''' </summary>
        Public Property SETTINGSXML() As String

        ''' <summary>
        ''' The value of the <c>SEARCHLISTNAME</c> field.  
        ''' </summary>
        Public Property SEARCHLISTNAME() As String

        ''' <summary>
        ''' The value of the <c>FILTERFIELDS</c> table.  
        ''' </summary>
        Public FILTERFIELDS As FILTERFIELDS_DATAITEM()

        ''' <summary>
        ''' Returns the data form instance id, which is the same as <see cref="Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.SearchList.SearchListSettingsEditForm.SpecId"></see>
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
            Get
                Return SearchListSettingsEditForm.SpecId
            End Get
        End Property

        Public Overrides Function ToDataFormItem() As DataFormItem
            Return BuildDataFormItemForSave()
        End Function

        Friend Sub SetValues(ByVal dfi As DataFormItem)
            Dim __Value As Object = Nothing
            Dim dffv As DataFormFieldValue = Nothing
            Dim propVal As System.String = Nothing

            propVal = Nothing
            If dfi.TryGetValueForPropertyAssignment("SETTINGSXML", propVal) Then
                Me.SETTINGSXML = CType(propVal, System.String)
            End If
            propVal = Nothing
            If dfi.TryGetValueForPropertyAssignment("SEARCHLISTNAME", propVal) Then
                Me.SEARCHLISTNAME = CType(propVal, System.String)
            End If
            __value = Nothing
            dffv = Nothing
            If dfi.TryGetValue("OUTPUTFIELDS", dffv) Then
                If dffv IsNot Nothing Then
                    __Value = CType(dffv.Value, Object)
                    If (__Value IsNot Nothing) AndAlso (__Value IsNot DBNull.Value) Then
                        __Value = __Value.Items
                        If __Value IsNot Nothing Then
                               Dim list1 As New List(Of OUTPUTFIELDS_DATAITEM)()
                               Dim subdfi as DataFormItem
                               For Each subdfi in DirectCast(__Value, System.Collections.IEnumerable)
                                   Dim temp2 As New OUTPUTFIELDS_DATAITEM()
                                   temp2.SetValues(subdfi)
                                   list1.Add(temp2)
                               Next
                               __Value = list1.ToArray()
                            Me.OUTPUTFIELDS = CType(__Value, OUTPUTFIELDS_DATAITEM())
                        End If
                    End If
                End If
            End If
            __value = Nothing
            dffv = Nothing
            If dfi.TryGetValue("FILTERFIELDS", dffv) Then
                If dffv IsNot Nothing Then
                    __Value = CType(dffv.Value, Object)
                    If (__Value IsNot Nothing) AndAlso (__Value IsNot DBNull.Value) Then
                        __Value = __Value.Items
                        If __Value IsNot Nothing Then
                               Dim list1 As New List(Of FILTERFIELDS_DATAITEM)()
                               Dim subdfi as DataFormItem
                               For Each subdfi in DirectCast(__Value, System.Collections.IEnumerable)
                                   Dim temp2 As New FILTERFIELDS_DATAITEM()
                                   temp2.SetValues(subdfi)
                                   list1.Add(temp2)
                               Next
                               __Value = list1.ToArray()
                            Me.FILTERFIELDS = CType(__Value, FILTERFIELDS_DATAITEM())
                        End If
                    End If
                End If
            End If
        End Sub

        Private Function BuildDataFormItemForSave() As DataFormItem
            Dim dfiOut As New DataFormItem()
            Dim __Value As Object = Nothing
            __Value = Me.SETTINGSXML
            dfiOut.SetValueIfNotNull("SETTINGSXML", __Value)
            Return dfiOut
        End Function

        ''' <summary>
        ''' Populate the data form instance with values from the supplied <c>DataFormItem</c> xml.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
            SetValues(dataFormItem)
        End Sub

        ''' <summary>
        ''' Generated data form child class.
        ''' </summary>
        ''' <remarks>
        ''' This class contains the following members:
        ''' </remarks>
        ''' <list type="bullet">
        ''' <item><description><see cref="SearchListSettingsEditFormData.OUTPUTFIELDS_DATAITEM.CAPTION">Public data form field: CAPTION</see></description></item>
        ''' <item><description><see cref="SearchListSettingsEditFormData.OUTPUTFIELDS_DATAITEM.FIELDID">Public data form field: FIELDID</see></description></item>
        ''' <item><description><see cref="SearchListSettingsEditFormData.OUTPUTFIELDS_DATAITEM.INCLUDE">Public data form field: INCLUDE</see></description></item>
        ''' </list>
        ''' <seealso cref="SearchListSettingsEditFormData.OUTPUTFIELDS"></seealso>
        Public NotInheritable Class OUTPUTFIELDS_DATAITEM

            ''' <summary>
            ''' The value of the <c>FIELDID</c> field.  
            ''' </summary>
            Public Property FIELDID() As String

            ''' <summary>
            ''' The value of the <c>INCLUDE</c> field.  
            ''' </summary>
            Public Property INCLUDE() As System.Nullable(Of Boolean)


            ''' <summary>
            ''' The value of the <c>CAPTION</c> field.  
            ''' </summary>
            Public Property CAPTION() As String

            Friend Sub SetValues(ByVal dfi As DataFormItem)
                Dim __Value As Object = Nothing
                Dim dffv As DataFormFieldValue = Nothing
                Dim propVal As System.String = Nothing
                Dim boolVal As Boolean = False

                propVal = Nothing
                If dfi.TryGetValueForPropertyAssignment("FIELDID", propVal) Then
                    Me.FIELDID = CType(propVal, System.String)
                End If

                boolVal = False
                If dfi.TryGetValueForPropertyAssignment("INCLUDE", boolVal) Then
                    INCLUDE = boolVal
                End If


                propVal = Nothing
                If dfi.TryGetValueForPropertyAssignment("CAPTION", propVal) Then
                    Me.CAPTION = CType(propVal, System.String)
                End If

            End Sub

            Friend Function BuildDataFormItemForSave() As DataFormItem
                Dim dfiOut As New DataFormItem()
                Dim __Value As Object = Nothing
                __Value = Me.INCLUDE
                dfiOut.SetValueIfNotNull("INCLUDE", __Value)
                Return dfiOut
            End Function

        End Class

        ''' <summary>
        ''' Generated data form child class.
        ''' </summary>
        ''' <remarks>
        ''' This class contains the following members:
        ''' </remarks>
        ''' <list type="bullet">
        ''' <item><description><see cref="SearchListSettingsEditFormData.FILTERFIELDS_DATAITEM.CAPTION">Public data form field: CAPTION</see></description></item>
        ''' <item><description><see cref="SearchListSettingsEditFormData.FILTERFIELDS_DATAITEM.FIELDID">Public data form field: FIELDID</see></description></item>
        ''' <item><description><see cref="SearchListSettingsEditFormData.FILTERFIELDS_DATAITEM.INCLUDE">Public data form field: INCLUDE</see></description></item>
        ''' </list>
        ''' <seealso cref="SearchListSettingsEditFormData.FILTERFIELDS"></seealso>
        Public NotInheritable Class FILTERFIELDS_DATAITEM

            ''' <summary>
            ''' The value of the <c>FIELDID</c> field.  
            ''' </summary>
            Public Property FIELDID() As String

            ''' <summary>
            ''' The value of the <c>INCLUDE</c> field.  
            ''' </summary>
            Public Property INCLUDE() As System.Nullable(Of Boolean)


            ''' <summary>
            ''' The value of the <c>CAPTION</c> field.  
            ''' </summary>
            Public Property CAPTION() As String

            Friend Sub SetValues(ByVal dfi As DataFormItem)
                Dim __Value As Object = Nothing
                Dim dffv As DataFormFieldValue = Nothing
                Dim propVal As System.String = Nothing
                Dim boolVal As Boolean = False

                propVal = Nothing
                If dfi.TryGetValueForPropertyAssignment("FIELDID", propVal) Then
                    Me.FIELDID = CType(propVal, System.String)
                End If

                boolVal = False
                If dfi.TryGetValueForPropertyAssignment("INCLUDE", boolVal) Then
                    INCLUDE = boolVal
                End If


                propVal = Nothing
                If dfi.TryGetValueForPropertyAssignment("CAPTION", propVal) Then
                    Me.CAPTION = CType(propVal, System.String)
                End If

            End Sub

            Friend Function BuildDataFormItemForSave() As DataFormItem
                Dim dfiOut As New DataFormItem()
                Dim __Value As Object = Nothing
                __Value = Me.INCLUDE
                dfiOut.SetValueIfNotNull("INCLUDE", __Value)
                Return dfiOut
            End Function

        End Class

    End Class

End Namespace
#End If
