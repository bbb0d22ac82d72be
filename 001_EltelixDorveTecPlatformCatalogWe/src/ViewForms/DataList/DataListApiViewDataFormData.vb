' Holds the values returned by the view form whose spec ID is DataListApiViewDataForm.SpecId: an
' RSS flag and text values naming client and workflow classes and service and feed URLs.
' DataListApiViewDataForm.LoadData validates the record ID, builds a load request for that spec
' ID, and has DataFormServices.GetFormData produce an instance of this class. The reply
' constructor passes the reply's DataFormItem to SetValues, which copies each field by name into
' the property of the same name. Any field the item lacks leaves its property Nothing.
Namespace ViewForms.DataList
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
Public NotInheritable Class DataListApiViewDataFormData
    Inherits Eltelix.DorveTec.WebAPI.ViewFormData


    ''' <summary>
    ''' Nullable, so three states are possible: Nothing when the field was absent, otherwise True or
    ''' False as read from the item.
    ''' </summary>
    Public Property HASRSSFEED As Boolean?
    Public Property WEBAPICLIENTASSEMBLYNAME As String
    Public Property WEBAPICLIENTNAMESPACE As String
    Public Property WEBAPICLIENTLISTCLASS As String
    Public Property WEBAPICLIENTROWDATACLASS As String
    Public Property WEBAPICLIENTFILTERDATACLASS As String
    Public Property WORKFLOWACTIVITYASSEMBLYNAME As String
    Public Property WORKFLOWACTIVITYNAMESPACE As String
    Public Property WORKFLOWACTIVITYLOAD As String
    Public Property WORKFLOWACTIVITYASSIGNVALUES As String
    Public Property BIZOPSOALURL As String
    Public Property BIZOPRSSURL As String
    Public Property DATALISTSERVICECSV As String
    Public Property DATALISTSERVICEDATASET As String
    Public Property DATALISTSERVICEXML As String
    Public Property DATALISTSERVICEREPLY As String
    Public Property RSSURL As String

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

        ' Guarding both the reply and its DataFormItem means an empty reply produces an
        ' all-Nothing instance rather than a null-reference error.
        If Not reply Is Nothing AndAlso Not reply.DataFormItem Is Nothing Then
            SetValues(reply.DataFormItem)
        End If
    End Sub
    ''' <summary>
    '''  Creates a new instance of this data object.
    ''' </summary>
    Public Sub New(ByVal dataFormItemXml As String)
        MyBase.New()

        ' Binds by argument type to a String overload inherited from ViewFormData; the
        ' DataFormItem override below is not the one chosen here.
        SetValuesFromDataFormItem(dataFormItemXml)
    End Sub
    ''' <summary>
    '''  Gets this data form's instance ID. The instance ID is always equal to the view, edit, or add form's spec ID.
    ''' </summary>
    Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
        Get
            ' Returning the companion class's SpecId keeps this data object and its load requests
            ' keyed to the same form.
            Return DataListApiViewDataForm.SpecId
        End Get
    End Property

    ''' <summary>
    ''' Properties are set only when their lookup succeeds, so a second call with a smaller item
    ''' overwrites just the fields it carries and leaves the rest as they were.
    ''' </summary>
    Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)

        Dim value As Object = Nothing
        Dim dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing

        ' Strongly typed variables to be initialized and passed to the appropriate 
        ' TryGetValue method for each datatype.
        Dim dfiValueAsBoolean As System.Boolean
        Dim dfiValueAsDateTime As System.Nullable(Of System.DateTime)
        Dim dfiValueAsGuid As System.Guid
        Dim dfiValueAsString As System.String

        dffv = Nothing
        dfiValueAsString = Nothing
        dfiValueAsDateTime = Nothing
        dfiValueAsBoolean = Nothing
        dfiValueAsGuid = Nothing

        ' dfiValueAsBoolean is a plain Boolean, so a successful lookup stores a definite True or
        ' False; only a failed lookup leaves HASRSSFEED at Nothing.
        If dfi.TryGetValueForPropertyAssignment("HASRSSFEED", dfiValueAsBoolean) Then
            Me.HASRSSFEED = dfiValueAsBoolean
        End If
        dfiValueAsString = Nothing

        ' The string fields below all follow one pattern: look up the field with the property's
        ' own name and assign it on True. Because each lookup reads a different field, their order
        ' has no effect on the result.
        If dfi.TryGetValueForPropertyAssignment("WEBAPICLIENTASSEMBLYNAME", dfiValueAsString) Then
            Me.WEBAPICLIENTASSEMBLYNAME = dfiValueAsString
        End If
        dfiValueAsString = Nothing

        If dfi.TryGetValueForPropertyAssignment("WEBAPICLIENTNAMESPACE", dfiValueAsString) Then
            Me.WEBAPICLIENTNAMESPACE = dfiValueAsString
        End If
        dfiValueAsString = Nothing

        If dfi.TryGetValueForPropertyAssignment("WEBAPICLIENTLISTCLASS", dfiValueAsString) Then
            Me.WEBAPICLIENTLISTCLASS = dfiValueAsString
        End If
        dfiValueAsString = Nothing

        If dfi.TryGetValueForPropertyAssignment("WEBAPICLIENTROWDATACLASS", dfiValueAsString) Then
            Me.WEBAPICLIENTROWDATACLASS = dfiValueAsString
        End If
        dfiValueAsString = Nothing

        If dfi.TryGetValueForPropertyAssignment("WEBAPICLIENTFILTERDATACLASS", dfiValueAsString) Then
            Me.WEBAPICLIENTFILTERDATACLASS = dfiValueAsString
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

        If dfi.TryGetValueForPropertyAssignment("WORKFLOWACTIVITYASSIGNVALUES", dfiValueAsString) Then
            Me.WORKFLOWACTIVITYASSIGNVALUES = dfiValueAsString
        End If
        dfiValueAsString = Nothing

        If dfi.TryGetValueForPropertyAssignment("BIZOPSOALURL", dfiValueAsString) Then
            Me.BIZOPSOALURL = dfiValueAsString
        End If
        dfiValueAsString = Nothing

        If dfi.TryGetValueForPropertyAssignment("BIZOPRSSURL", dfiValueAsString) Then
            Me.BIZOPRSSURL = dfiValueAsString
        End If
        dfiValueAsString = Nothing

        ' The four DATALISTSERVICE fields are stored as text exactly as received; nothing here
        ' parses or checks them.
        If dfi.TryGetValueForPropertyAssignment("DATALISTSERVICECSV", dfiValueAsString) Then
            Me.DATALISTSERVICECSV = dfiValueAsString
        End If
        dfiValueAsString = Nothing

        If dfi.TryGetValueForPropertyAssignment("DATALISTSERVICEDATASET", dfiValueAsString) Then
            Me.DATALISTSERVICEDATASET = dfiValueAsString
        End If
        dfiValueAsString = Nothing

        If dfi.TryGetValueForPropertyAssignment("DATALISTSERVICEXML", dfiValueAsString) Then
            Me.DATALISTSERVICEXML = dfiValueAsString
        End If
        dfiValueAsString = Nothing

        If dfi.TryGetValueForPropertyAssignment("DATALISTSERVICEREPLY", dfiValueAsString) Then
            Me.DATALISTSERVICEREPLY = dfiValueAsString
        End If
        dfiValueAsString = Nothing

        ' RSSURL is read independently of HASRSSFEED; nothing here ties the flag and the URL
        ' together, so either may be set without the other.
        If dfi.TryGetValueForPropertyAssignment("RSSURL", dfiValueAsString) Then
            Me.RSSURL = dfiValueAsString
        End If
        dfiValueAsString = Nothing

    End Sub
    ''' <summary>
    '''  Sets the values of the data by extracting the values of the fields with matching names from the specified XMl.
    ''' </summary>
    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        ' Routes a DataFormItem supplied through the base-class contract into the same
        ' name-by-name copying that the reply constructor uses.
        SetValues(dataFormItem)
    End Sub
End Class
End Namespace
