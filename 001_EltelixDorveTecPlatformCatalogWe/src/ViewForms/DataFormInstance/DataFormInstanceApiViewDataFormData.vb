' Holds the values returned by the view form whose spec ID is
' DataFormInstanceApiViewDataForm.SpecId: a mode plus text values naming client classes, workflow
' activities and a URL. DataFormInstanceApiViewDataForm.LoadData sends a load request for that
' spec ID and asks DataFormServices.GetFormData for an instance of this class. The reply-based
' constructor then hands the reply's DataFormItem to SetValues, which copies each field by name
' into the matching property. Any field the item does not supply leaves its property at the
' default, which is Nothing for the text values and View for the mode.
Namespace ViewForms.DataFormInstance
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
Public NotInheritable Class DataFormInstanceApiViewDataFormData
    Inherits Eltelix.DorveTec.WebAPI.ViewFormData


    ''' <summary>
    ''' Mode codes as read from the DATAFORMMODE field; a fresh instance reports View because 0 is
    ''' the default for an Integer-based enum.
    ''' </summary>
    Public Enum DATAFORMMODEVALUES As Integer
        View = 0
        [Edit] = 1
        Add = 2
    End Enum

    Public Property DATAFORMMODE As DATAFORMMODEVALUES
    Public Property WEBAPICLIENTASSEMBLYNAME As String
    Public Property WEBAPICLIENTNAMESPACE As String
    Public Property WEBAPICLIENTFORMCLASS As String
    Public Property WEBAPICLIENTDATACLASS As String
    Public Property WORKFLOWACTIVITYASSEMBLYNAME As String
    Public Property WORKFLOWACTIVITYNAMESPACE As String
    Public Property WORKFLOWACTIVITYLOAD As String
    Public Property WORKFLOWACTIVITYSAVE As String
    Public Property WORKFLOWACTIVITYASSIGNVALUES As String
    Public Property WORKFLOWACTIVITYADDFORM As String
    Public Property BIZOPSOALURL As String

    ''' <summary>
    '''  Creates a new instance of this data object.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub
    ''' <summary>
    '''  Creates a new instance of this data object.
    ''' </summary>
    Public Sub New(ByVal reply As WebAPI.ServiceProxy.DataFormLoadReply)
        MyBase.New()

        ' A Nothing reply, or a reply without a DataFormItem, yields an instance whose properties
        ' all keep their defaults instead of raising an error.
        If Not reply Is Nothing AndAlso Not reply.DataFormItem Is Nothing Then
            SetValues(reply.DataFormItem)
        End If
    End Sub
    ''' <summary>
    '''  Creates a new instance of this data object.
    ''' </summary>
    Public Sub New(ByVal dataFormItemXml As String)
        MyBase.New()

        ' The argument is a String, so this binds to a SetValuesFromDataFormItem overload
        ' inherited from ViewFormData rather than to the DataFormItem override below.
        SetValuesFromDataFormItem(dataFormItemXml)
    End Sub
    ''' <summary>
    '''  Gets this data form's instance ID. The instance ID is always equal to the view, edit, or add form's spec ID.
    ''' </summary>
    Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
        Get
            ' Ties this data type to the form's spec ID, the same GUID the companion class puts in
            ' its load requests.
            Return DataFormInstanceApiViewDataForm.SpecId
        End Get
    End Property

    ''' <summary>
    ''' Each field is read by its own name, and a property is written only when its lookup returns
    ''' True, so a second call with another item keeps earlier values for fields that item lacks.
    ''' </summary>
    Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)

        Dim value As Object = Nothing
        Dim dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue

        ' Strongly typed variables to be initialized and passed to the appropriate 
        ' TryGetValue method for each datatype.
        Dim dfiValueAsByte As System.Byte
        Dim dfiValueAsString As System.String

        dffv = Nothing
        dfiValueAsString = Nothing
        dfiValueAsByte = Nothing

        ' The mode arrives as a Byte and is cast to the enum, so 1 becomes Edit and 2 becomes Add;
        ' a byte outside 0 to 2, such as 5, still casts and gives an enum value with no named
        ' member.
        If dfi.TryGetValueForPropertyAssignment("DATAFORMMODE", dfiValueAsByte) Then
            Me.DATAFORMMODE = CType(dfiValueAsByte, DataFormInstanceApiViewDataFormData.DATAFORMMODEVALUES)
        End If
        dfiValueAsString = Nothing

        If dfi.TryGetValueForPropertyAssignment("WEBAPICLIENTASSEMBLYNAME", dfiValueAsString) Then
            Me.WEBAPICLIENTASSEMBLYNAME = dfiValueAsString
        End If
        dfiValueAsString = Nothing

        If dfi.TryGetValueForPropertyAssignment("WEBAPICLIENTNAMESPACE", dfiValueAsString) Then
            Me.WEBAPICLIENTNAMESPACE = dfiValueAsString
        End If
        dfiValueAsString = Nothing

        If dfi.TryGetValueForPropertyAssignment("WEBAPICLIENTFORMCLASS", dfiValueAsString) Then
            Me.WEBAPICLIENTFORMCLASS = dfiValueAsString
        End If
        dfiValueAsString = Nothing

        If dfi.TryGetValueForPropertyAssignment("WEBAPICLIENTDATACLASS", dfiValueAsString) Then
            Me.WEBAPICLIENTDATACLASS = dfiValueAsString
        End If
        dfiValueAsString = Nothing

        If dfi.TryGetValueForPropertyAssignment("WORKFLOWACTIVITYASSEMBLYNAME", dfiValueAsString) Then
            Me.WORKFLOWACTIVITYASSEMBLYNAME = dfiValueAsString
        End If
        dfiValueAsString = Nothing

        If dfi.TryGetValueForPropertyAssignment("WORKFLOWACTIVITYNAMESPACE", dfiValueAsString) Then
            Me.WORKFLOWACTIVITYNAMESPACE = dfiValueAsString
        End If
        dfiValueAsString = Nothing

        If dfi.TryGetValueForPropertyAssignment("WORKFLOWACTIVITYLOAD", dfiValueAsString) Then
            Me.WORKFLOWACTIVITYLOAD = dfiValueAsString
        End If
        dfiValueAsString = Nothing

        If dfi.TryGetValueForPropertyAssignment("WORKFLOWACTIVITYSAVE", dfiValueAsString) Then
            Me.WORKFLOWACTIVITYSAVE = dfiValueAsString
        End If
        dfiValueAsString = Nothing

        If dfi.TryGetValueForPropertyAssignment("WORKFLOWACTIVITYASSIGNVALUES", dfiValueAsString) Then
            Me.WORKFLOWACTIVITYASSIGNVALUES = dfiValueAsString
        End If
        dfiValueAsString = Nothing

        If dfi.TryGetValueForPropertyAssignment("WORKFLOWACTIVITYADDFORM", dfiValueAsString) Then
            Me.WORKFLOWACTIVITYADDFORM = dfiValueAsString
        End If
        dfiValueAsString = Nothing

        If dfi.TryGetValueForPropertyAssignment("BIZOPSOALURL", dfiValueAsString) Then
            Me.BIZOPSOALURL = dfiValueAsString
        End If

    End Sub
    ''' <summary>
    '''  Sets the values of the data by extracting the values of the fields with matching names from the specified XMl.
    ''' </summary>
    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        ' Lets base-class code that holds a DataFormItem reach the same per-field copying that the
        ' reply constructor uses.
        SetValues(dataFormItem)
    End Sub
End Class
End Namespace
