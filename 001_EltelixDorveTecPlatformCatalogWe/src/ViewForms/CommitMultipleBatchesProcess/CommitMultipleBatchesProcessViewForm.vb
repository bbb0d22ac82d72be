Option Explicit On
Option Infer Off
Option Strict On

Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace ViewForms.CommitMultipleBatchesProcess
    ''' <summary>      
    ''' Represents a sample view form (Form and FormItem spec types not included with this release).  Values that are displayed or can be edited on a 
    ''' form are stored on the form item during runtime.  Each value is stored in a DataFormFieldValue.  Each DataFormFieldValue contains either a value 
    ''' or a reference to another FormItem. The DataFormFieldValue contains type information about the value it holds or the FormItem it refers to.  
    ''' This includes a TypeID, the SpecFullName, and the FormatCode (editor).  Once a value has been saved or committed on a form, the form item is  
    ''' then stored in the FormItemCache as a versioned DataFormItem.   
    '''   
    ''' Only one property of a DataFormFieldValue should have a value - the other properties should have null inserted into them.  Whenever an existing 
    ''' DataFormFieldValue is edited, the property that had data should be set to null, and DataFormFieldValue code relies on this behavior.  One goal was
    ''' to store each piece of data only once and not duplicate properties of different types.  If you are going to edit a DataFormFieldValue, you must
    ''' set the previous data to null before reusing the field.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0")> _
    Public NotInheritable Class CommitMultipleBatchesProcessViewForm

        ''' <summary>
        ''' This is the fixed ID of this view form on the server, and every request built here
        ''' carries it. Changing it would load a different form.
        ''' </summary>
        Private Shared ReadOnly _specId As Guid = New Guid("{3b888ed9-1786-4638-a5c7-121add8216b2}")
        ''' <summary>
        ''' The constructor is private because the class holds only shared members and is never
        ''' instantiated.
        ''' </summary>
        Private Sub New()
        End Sub

        Public Shared ReadOnly Property SpecId() As Guid
            Get
                Return _specId
            End Get
        End Property

        ''' <summary>
        ''' Create a request to load this view form.
        ''' </summary>
        ''' <param name="provider">A provider object used to create the request.</param>
        Public Shared Function CreateRequest(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider) As DataFormLoadRequest
            ' The request is built for this form's ID. Set RecordID and any parameters on it
            ' before passing it to LoadData(provider, request).
            Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function

        ''' <summary>
        ''' Creates and loads a view form object loaded with data from the server.  This method does not load values with the 
        ''' exception that is by default thrown by the server.  If the form being loaded uses controller operations that have
        ''' parameters with explicit value binding, it is necessary to use a CreateRequest to send a value in the parameters
        ''' collection of the request and the CreateRequest(CommitMultipleBatchesProcessViewFormLoadRequest request) method to load the data.
        ''' </summary> 
        ''' <param name="provider">The provider containing the web service proxy and session token used to call the web service.</param>
        ''' <param name="recordId">The string representation of a guid identifying a specific record using the form.</param>
        Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As CommitMultipleBatchesProcessViewFormData
            ' The record ID is checked before any request is built, and it is copied onto the
            ' request only after this call returns.
            Eltelix.DorveTec.WebAPI.DataFormServices.ValidateRecordId(recordId)
            Dim request As DataFormLoadRequest = CreateRequest(provider)
            request.RecordID = recordId
            ' Both LoadData overloads end in the same request-based call, so the recordId path
            ' cannot load data in a different way.
            Return LoadData(provider, request)
        End Function

        ''' <summary>
        ''' Creates and loads a view form object loaded with data from the server.
        ''' </summary>
        ''' <param name="provider">The provider containing the web service proxy and session token used to call the web service.</param>
        ''' <param name="request">A data form load request created by the CommitMultipleBatchesProcessViewForm.CreateRequest.</param>
        Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As CommitMultipleBatchesProcessViewFormData
            ' The request should come from CreateRequest, so that its form ID matches the
            ' DataFormInstanceID of the data type returned here.
            Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of CommitMultipleBatchesProcessViewFormData)(provider, request)
        End Function
    End Class

    ''' <summary>
    ''' Represents the data values on the sample form that can be loaded to and posted from the server.  
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0")> _
    Public NotInheritable Class CommitMultipleBatchesProcessViewFormData
        Inherits Eltelix.DorveTec.WebAPI.ViewFormData

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' A null reply, or one with no DataFormItem, yields an object whose nine properties are
        ''' all Nothing.
        ''' </summary>
        Public Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply)
            MyBase.New()
            If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
                SetValues(reply.DataFormItem)
            End If
        End Sub

        Public Sub New(ByVal dataFormItemXml As String)
            Me.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

        Public Overrides ReadOnly Property DataFormInstanceID() As Guid
            Get
                Return CommitMultipleBatchesProcessViewForm.SpecId
            End Get
        End Property

        Public Property NAME As String
        Public Property DESCRIPTION As String
        ''' <summary>
        ''' SELECTIONID and PARAMETERSID are Nothing when the loaded item lacks them, never a
        ''' substituted Guid.Empty.
        ''' </summary>
        Public Property SELECTIONID As Nullable(Of Guid)
        Public Property SELECTIONNAME As String
        ''' <summary>
        ''' The four option flags stay Nothing when the field is not returned, so test HasValue
        ''' rather than treating Nothing as False.
        ''' </summary>
        Public Property CREATEOUTPUTSELECTION As Nullable(Of Boolean)
        Public Property CREATEEXCEPTIONBATCHES As Nullable(Of Boolean)
        Public Property PURGEBATCHES As Nullable(Of Boolean)
        Public Property CREATEBATCHCONTROLREPORTS As Nullable(Of Boolean)
        Public Property PARAMETERSID As Nullable(Of Guid)

        ''' <summary>
        ''' Fields are matched by string key and assigned only when found. On a reused object,
        ''' fields missing from a later item keep their earlier values.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            Dim _breakOnLine As Object = Nothing
            Dim dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
            Dim boolVal As Boolean
            Dim guidVal As Guid
            Dim stringVal As String

            stringVal = Nothing
            stringVal = Nothing
            If dfi.TryGetValueForPropertyAssignment("NAME", stringVal) Then
                Me.NAME = stringVal
            End If
            stringVal = Nothing
            If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", stringVal) Then
                Me.DESCRIPTION = stringVal
            End If
            guidVal = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("SELECTIONID", guidVal) Then
                Me.SELECTIONID = guidVal
            End If
            stringVal = Nothing
            If dfi.TryGetValueForPropertyAssignment("SELECTIONNAME", stringVal) Then
                Me.SELECTIONNAME = stringVal
            End If
            boolVal = False
            If dfi.TryGetValueForPropertyAssignment("CREATEOUTPUTSELECTION", boolVal) Then
                Me.CREATEOUTPUTSELECTION = boolVal
            End If
            boolVal = False
            If dfi.TryGetValueForPropertyAssignment("CREATEEXCEPTIONBATCHES", boolVal) Then
                Me.CREATEEXCEPTIONBATCHES = boolVal
            End If
            boolVal = False
            If dfi.TryGetValueForPropertyAssignment("PURGEBATCHES", boolVal) Then
                Me.PURGEBATCHES = boolVal
            End If
            boolVal = False
            If dfi.TryGetValueForPropertyAssignment("CREATEBATCHCONTROLREPORTS", boolVal) Then
                Me.CREATEBATCHCONTROLREPORTS = boolVal
            End If
            guidVal = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("PARAMETERSID", guidVal) Then
                Me.PARAMETERSID = guidVal
            End If
        End Sub

        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            SetValues(dataFormItem)
        End Sub
    End Class
End Namespace
