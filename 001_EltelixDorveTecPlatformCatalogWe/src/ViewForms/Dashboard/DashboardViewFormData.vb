Namespace ViewForms.Dashboard
''' <summary>
''' Typed result of the dashboard view form. Properties are nullable or strings, so a field missing
''' from the reply stays Nothing rather than taking a default.
''' </summary>
<System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")>
Public NotInheritable Class DashboardViewFormData
    Inherits Eltelix.DorveTec.WebAPI.ViewFormData


    ''' <summary>
    ''' The lookup fills a plain Guid, which becomes Guid? only when assigned, so Nothing means the
    ''' field was not read.
    ''' </summary>
    Public Property SYSTEMRECORDID As Guid?
    Public Property DESCRIPTION As String
    Public Property AUTHOR As String
    Public Property DATEADDED As DateTime?
    Public Property DATECHANGED As DateTime?
    Public Property CONTEXTRECORDTYPENAME As String
    Public Property SECURITYUIFOLDER As String
    Public Property INSTALLEDPRODUCTLIST As String
    Public Property INSTALLED As Boolean?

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

        ' A missing reply or form item leaves every property at Nothing without error.
        If Not reply Is Nothing AndAlso Not reply.DataFormItem Is Nothing Then
            SetValues(reply.DataFormItem)
        End If
    End Sub
    ''' <summary>
    '''  Creates a new instance of this data object.
    ''' </summary>
    Public Sub New(ByVal dataFormItemXml As String)
        MyBase.New()

        SetValuesFromDataFormItem(dataFormItemXml)
    End Sub
    ''' <summary>
    '''  Gets this data form's instance ID. The instance ID is always equal to the view, edit, or add form's spec ID.
    ''' </summary>
    Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
        Get
            Return DashboardViewForm.SpecId
        End Get
    End Property

    ''' <summary>
    ''' Reads each field by exact name. A property is assigned only when its lookup succeeds, so
    ''' calling this again on a filled object keeps values for fields that fail.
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

        If dfi.TryGetValueForPropertyAssignment("SYSTEMRECORDID", dfiValueAsGuid) Then
            Me.SYSTEMRECORDID = dfiValueAsGuid
        End If
        dfiValueAsString = Nothing

        If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", dfiValueAsString) Then
            Me.DESCRIPTION = dfiValueAsString
        End If
        dfiValueAsString = Nothing

        If dfi.TryGetValueForPropertyAssignment("AUTHOR", dfiValueAsString) Then
            Me.AUTHOR = dfiValueAsString
        End If
        dfiValueAsString = Nothing

        ' The date holder is itself nullable, unlike the Boolean and Guid holders, and is passed
        ' through unchanged.
        If dfi.TryGetValueForPropertyAssignment("DATEADDED", dfiValueAsDateTime) Then
            Me.DATEADDED = dfiValueAsDateTime
        End If
        dfiValueAsString = Nothing

        If dfi.TryGetValueForPropertyAssignment("DATECHANGED", dfiValueAsDateTime) Then
            Me.DATECHANGED = dfiValueAsDateTime
        End If
        dfiValueAsString = Nothing

        value = Nothing
        dffv = Nothing

        ' This field is read from the raw field value rather than through
        ' TryGetValueForPropertyAssignment; Nothing and DBNull are both skipped, leaving the
        ' property unchanged.
        If dfi.TryGetValue("CONTEXTRECORDTYPENAME", dffv) Then
            If Not dffv Is Nothing Then
                value = dffv.Value

                If Not value Is Nothing AndAlso Not value Is System.DBNull.Value Then

                    If TypeOf value Is String Then
                        Me.CONTEXTRECORDTYPENAME = CType(value, String)
                    Else
                        Me.CONTEXTRECORDTYPENAME = CType(value, String)
                    End If
                End If
            End If
        End If
        dfiValueAsString = Nothing

        If dfi.TryGetValueForPropertyAssignment("SECURITYUIFOLDER", dfiValueAsString) Then
            Me.SECURITYUIFOLDER = dfiValueAsString
        End If
        dfiValueAsString = Nothing

        If dfi.TryGetValueForPropertyAssignment("INSTALLEDPRODUCTLIST", dfiValueAsString) Then
            Me.INSTALLEDPRODUCTLIST = dfiValueAsString
        End If
        dfiValueAsString = Nothing

        dfiValueAsBoolean = Nothing

        If dfi.TryGetValueForPropertyAssignment("INSTALLED", dfiValueAsBoolean) Then
            Me.INSTALLED = dfiValueAsBoolean
        End If
        dfiValueAsBoolean = Nothing

    End Sub
    ''' <summary>
    '''  Sets the values of the data by extracting the values of the fields with matching names from the specified XMl.
    ''' </summary>
    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
        SetValues(dataFormItem)
    End Sub
End Class
End Namespace
