#If Not DISABLE_WEBJS_BBMETAL Then

Option Explicit On
Option Compare Binary
Imports System
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports System.CodeDom.Compiler
Namespace EditForms.SectionAction

    ''' <summary>
    ''' Generated data form class.
    ''' </summary>
    ''' <remarks>
    ''' This class contains the following members:
    ''' </remarks>
    ''' <list type="bullet">
    ''' <item><description><see cref="PageSectionActionEditFormData.PAGEXML">Public data form field: PAGEXML</see></description></item>
    ''' <item><description><see cref="PageSectionActionEditFormData.PAGEACTIONXML">Public data form field: PAGEACTIONXML</see></description></item>
    ''' <item><description><see cref="PageSectionActionEditFormData.TRANSLATIONS_DATAITEM">Table: TRANSLATIONS</see></description></item>
    ''' </list>
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class PageSectionActionEditForm
        Private Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Gets the data form instance id that identifies the <c>PageSectionActionEditForm</c> data form.
        ''' </summary>
        Public Shared ReadOnly Property SpecId() As System.Guid
            Get
                Return _specId
            End Get
        End Property


        Private Shared ReadOnly _specId As System.Guid

        ''' <summary>
        ''' Creates a new <see cref="ServiceProxy.DataFormLoadRequest"></see> instance that may be used to load the <c>PageSectionActionEditForm</c> data form.
        ''' </summary>
        ''' <param name="provider">A security token for accessing web services.</param>
        Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As ServiceProxy.DataFormLoadRequest
            Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function

        ''' <summary>
        ''' Load the <c>PageSectionActionEditForm</c> data form.
        ''' </summary>
        ''' <param name="provider">A security token for accessing web services.</param>
        ''' <param name="recordID">The record that this data form will display.  When the record is <c>nothing</c>
        ''' or is an empty string, the new record editor for the data form is displayed.  When the record is not empty,
        ''' the data is loaded from the database and the existing record editor for the data form is displayed.</param>
        ''' <returns>
        ''' The data form data.
        ''' </returns>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal recordID As System.String) As PageSectionActionEditFormData
            Dim request As ServiceProxy.DataFormLoadRequest = CreateLoadRequest(provider)
            request.RecordID = recordID
            Return LoadData(provider, request)
        End Function

        ''' <summary>
        ''' Load the <c>PageSectionActionEditForm</c> data form.
        ''' </summary>
        ''' <param name="provider">A security token for accessing web services.</param>
        ''' <param name="request">The <see cref="ServiceProxy.DataFormLoadRequest"></see> request parameters used to load the data form.</param>
        ''' <returns>
        ''' The data form data.
        ''' </returns>
        Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, ByVal request As ServiceProxy.DataFormLoadRequest) As PageSectionActionEditFormData
            Return DataFormServices.GetFormData(Of PageSectionActionEditFormData)(provider, request)
        End Function
    End Class


    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class PageSectionActionEditFormData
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
        ''' The value of the <c>PAGEXML</c> field.  
        ''' </summary>
        Public Property PAGEXML() As String

        ''' <summary>
        ''' The value of the <c>PAGEACTIONXML</c> field.  
        ''' </summary>
        Public Property PAGEACTIONXML() As String

        ''' <summary>
        ''' The value of the <c>TRANSLATIONS</c> table.  
        ''' </summary>
        Public TRANSLATIONS As TRANSLATIONS_DATAITEM()

        ''' <summary>
        ''' Returns the data form instance id, which is the same as <see cref="Eltelix.DorveTec.Platform.Catalog.WebApiClient.EditForms.SectionAction.PageSectionActionEditForm.SpecId"></see>
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
            Get
                Return PageSectionActionEditForm.SpecId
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
            If dfi.TryGetValueForPropertyAssignment("PAGEXML", propVal) Then
                Me.PAGEXML = CType(propVal, System.String)
            End If
            propVal = Nothing
            If dfi.TryGetValueForPropertyAssignment("PAGEACTIONXML", propVal) Then
                Me.PAGEACTIONXML = CType(propVal, System.String)
            End If
            __value = Nothing
            dffv = Nothing
            If dfi.TryGetValue("TRANSLATIONS", dffv) Then
                If dffv IsNot Nothing Then
                    __Value = CType(dffv.Value, Object)
                    If (__Value IsNot Nothing) AndAlso (__Value IsNot DBNull.Value) Then
                        __Value = __Value.Items
                        If __Value IsNot Nothing Then
                               Dim list1 As New List(Of TRANSLATIONS_DATAITEM)()
                               Dim subdfi as DataFormItem
                               For Each subdfi in DirectCast(__Value, System.Collections.IEnumerable)
                                   Dim temp2 As New TRANSLATIONS_DATAITEM()
                                   temp2.SetValues(subdfi)
                                   list1.Add(temp2)
                               Next
                               __Value = list1.ToArray()
                            Me.TRANSLATIONS = CType(__Value, TRANSLATIONS_DATAITEM())
                        End If
                    End If
                End If
            End If
        End Sub

        Private Function BuildDataFormItemForSave() As DataFormItem
            Dim dfiOut As New DataFormItem()
            Dim __Value As Object = Nothing
            __Value = Me.PAGEACTIONXML
            dfiOut.SetValueIfNotNull("PAGEACTIONXML", __Value)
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
        ''' <item><description><see cref="PageSectionActionEditFormData.TRANSLATIONS_DATAITEM.DESCRIPTION">Public data form field: DESCRIPTION</see></description></item>
        ''' <item><description><see cref="PageSectionActionEditFormData.TRANSLATIONS_DATAITEM.KEYVALUE">Public data form field: KEYVALUE</see></description></item>
        ''' </list>
        ''' <seealso cref="PageSectionActionEditFormData.TRANSLATIONS"></seealso>
        Public NotInheritable Class TRANSLATIONS_DATAITEM

            ''' <summary>
            ''' The value of the <c>KEYVALUE</c> field.  
            ''' </summary>
            Public Property KEYVALUE() As String

            ''' <summary>
            ''' The value of the <c>DESCRIPTION</c> field.  
            ''' </summary>
            Public Property DESCRIPTION() As String

            Friend Sub SetValues(ByVal dfi As DataFormItem)
                Dim __Value As Object = Nothing
                Dim dffv As DataFormFieldValue = Nothing
                Dim propVal As System.String = Nothing

                propVal = Nothing
                If dfi.TryGetValueForPropertyAssignment("KEYVALUE", propVal) Then
                    Me.KEYVALUE = CType(propVal, System.String)
                End If
                propVal = Nothing
                If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", propVal) Then
                    Me.DESCRIPTION = CType(propVal, System.String)
                End If
            End Sub

            Friend Function BuildDataFormItemForSave() As DataFormItem
                Dim dfiOut As New DataFormItem()
                Dim __Value As Object = Nothing
                __Value = Me.KEYVALUE
                dfiOut.SetValueIfNotNull("KEYVALUE", __Value)
                __Value = Me.DESCRIPTION
                dfiOut.SetValueIfNotNull("DESCRIPTION", __Value)
                Return dfiOut
            End Function

        End Class

    End Class

End Namespace
#End If
