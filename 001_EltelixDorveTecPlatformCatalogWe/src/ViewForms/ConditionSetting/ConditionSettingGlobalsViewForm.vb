Option Explicit On
Option Infer Off
Option Strict On

Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace ViewForms.ConditionSetting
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
    Public NotInheritable Class ConditionSettingGlobalsViewForm

        ''' <summary>
        ''' This is the fixed server ID of the condition setting globals form, and every request
        ''' built by this class carries it.
        ''' </summary>
        Private Shared ReadOnly _specId As Guid = New Guid("{db6c9b2b-14a4-43ca-acf0-38a6e6707bc8}")
        ''' <summary>
        ''' The class is never instantiated; all access goes through its shared members.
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
            ' The caller may add parameter values to this request before loading. The recordId
            ' overload of LoadData cannot do that.
            Return Eltelix.DorveTec.WebAPI.DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function

        ''' <summary>
        ''' Creates and loads a view form object loaded with data from the server.  This method does not load values with the 
        ''' exception that is by default thrown by the server.  If the form being loaded uses controller operations that have
        ''' parameters with explicit value binding, it is necessary to use a CreateRequest to send a value in the parameters
        ''' collection of the request and the CreateRequest(ConditionSettingGlobalsViewFormLoadRequest request) method to load the data.
        ''' </summary> 
        ''' <param name="provider">The provider containing the web service proxy and session token used to call the web service.</param>
        ''' <param name="recordId">The string representation of a guid identifying a specific record using the form.</param>
        Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal recordId As String) As ConditionSettingGlobalsViewFormData
            ' The record ID is checked first. The request is created and given the ID only once
            ' this check has returned.
            Eltelix.DorveTec.WebAPI.DataFormServices.ValidateRecordId(recordId)
            Dim request As DataFormLoadRequest = CreateRequest(provider)
            request.RecordID = recordId
            Return LoadData(provider, request)
        End Function

        ''' <summary>
        ''' Creates and loads a view form object loaded with data from the server.
        ''' </summary>
        ''' <param name="provider">The provider containing the web service proxy and session token used to call the web service.</param>
        ''' <param name="request">A data form load request created by the ConditionSettingGlobalsViewForm.CreateRequest.</param>
        Public Shared Function LoadData(ByVal provider As Eltelix.DorveTec.WebAPI.DorveTecWebServiceProvider, ByVal request As DataFormLoadRequest) As ConditionSettingGlobalsViewFormData
            ' The request should come from CreateRequest so that its form ID matches
            ' ConditionSettingGlobalsViewFormData.
            Return Eltelix.DorveTec.WebAPI.DataFormServices.GetFormData(Of ConditionSettingGlobalsViewFormData)(provider, request)
        End Function
    End Class

    ''' <summary>
    ''' Represents the data values on the sample form that can be loaded to and posted from the server.  
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("SyneTro", "2010.7.1.0")> _
    Public NotInheritable Class ConditionSettingGlobalsViewFormData
        Inherits Eltelix.DorveTec.WebAPI.ViewFormData

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' With no reply or no DataFormItem, CONDITIONEXISTS stays Nothing.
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
                Return ConditionSettingGlobalsViewForm.SpecId
            End Get
        End Property

        ''' <summary>
        ''' This property has three states: True, False, and Nothing when the server returned no
        ''' value for the field.
        ''' </summary>
        Public Property CONDITIONEXISTS As Nullable(Of Boolean)

        ''' <summary>
        ''' CONDITIONEXISTS is assigned only when the "CONDITIONEXISTS" key is found, so a missing
        ''' field never turns into False.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            Dim _breakOnLine As Object = Nothing
            Dim dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
            Dim boolVal As Boolean

            boolVal = False
            If dfi.TryGetValueForPropertyAssignment("CONDITIONEXISTS", boolVal) Then
                Me.CONDITIONEXISTS = boolVal
            End If
        End Sub

        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            SetValues(dataFormItem)
        End Sub
    End Class
End Namespace
