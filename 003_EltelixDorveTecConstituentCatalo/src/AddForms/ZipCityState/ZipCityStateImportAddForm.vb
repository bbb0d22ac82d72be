Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports PG = Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace AddForms.ZipCityState

''' <summary>
''' Represents the ZipCityStateImport AddForm. 
''' </summary>
<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ZipCityStateImportAddForm

#Region "Declarations and constructors"

    Private Shared ReadOnly _specId As System.Guid
    Public Shared ReadOnly Property SpecId() As System.Guid
        Get
            Return _specId
        End Get
    End Property

    ''' <summary>
    ''' The class holds only Shared members, and the private constructor blocks instances.
    ''' </summary>
    Private Sub New()
    End Sub

#End Region

#Region "Shared methods"

    ''' <summary>
    ''' Defines the DataFormLoadRequest for the ZipCityStateImport form 
    ''' </summary>
    ''' <param name="provider">The DorveTecWebServiceProvider instance</param>
    Public Shared Function CreateLoadRequest(ByVal provider As DorveTecWebServiceProvider) As PG.DataFormLoadRequest
        ' No context record is set. This form loads from SpecId alone.
        Return DataFormServices.CreateDataFormLoadRequest(provider, SpecId)
    End Function

    ''' <summary>
    ''' Loads the add form.
    ''' </summary>
    ''' <param name="provider">The DorveTecWebServiceProvider that will be used to communicate with the environment.</param>
    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider) As ZipCityStateImportAddFormData

        ' This overload builds the default request and defers to the two-argument LoadData.
        Dim request = CreateLoadRequest(provider)
        Return LoadData(provider, request)

    End Function

    ''' <summary>
    ''' Loads the add form.
    ''' </summary>
    ''' <param name="provider">The DorveTecWebServiceProvider that will be used to communicate with the environment.</param>
    ''' <param name="request">The PG.DataFormLoadRequest defining the add form being loaded.</param>
    ''' <returns>The loaded ZipCityStateImportAddFormData object.</returns>
    Public Shared Function LoadData(ByVal provider As DorveTecWebServiceProvider, _
                                    ByVal request As PG.DataFormLoadRequest) As ZipCityStateImportAddFormData

        Return DataFormServices.GetFormData(Of ZipCityStateImportAddFormData)(provider, request)

    End Function

#End Region

End Class

''' <summary>
''' Represents the ZipCityStateImport add form. 
''' </summary>
<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class ZipCityStateImportAddFormData
    Inherits AddFormData

#Region "Constructors"

    ''' <summary>
    ''' Creates a new instance of ZipCityStateImportAddFormData with default values set.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Creates a new instance of ZipCityStateImportAddFormData and sets its properties from a DataFormLoadReply object.
    ''' </summary>
    ''' <param name="reply">The object from which to initialize the ZipCityStateImportAddFormData fields.</param>
    ''' <param name="request">The DataFormLoadRequest used to obtain the reply.</param>
    Friend Sub New(ByVal reply As PG.DataFormLoadReply, _
                   ByVal request As PG.DataFormLoadRequest)

        ' A null reply, or a reply with no DataFormItem, leaves all three file names Nothing. The
        ' base constructor runs implicitly.
        If (reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing) Then
            SetValues(reply.DataFormItem)
        End If

    End Sub

    ''' <summary>
    ''' Creates a new instance of ZipCityStateImportAddFormData and initializes its properties using a DataFormItem object.
    ''' </summary>
    ''' <param name="dfi">The DataFormItem object used to initialize the form data object's properties.</param>
    Public Sub New(ByVal dfi As XmlTypes.DataForms.DataFormItem)

        MyBase.New()
        SetValues(dfi)

    End Sub

    ''' <summary>
    ''' Creates a new instance of ZipCityStateImportAddFormData and initializes its properties using a DataFormItem XML string.
    ''' </summary>
    ''' <param name="dataFormItemXml">The DataFormItem xml string used to initialize the form data object's properties.</param>
    Public Sub New(ByVal dataFormItemXml As String)
        MyBase.New()
        ' The XML text goes to the string overload of SetValuesFromDataFormItem. Only the
        ' DataFormItem overload is overridden here.
        SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

#End Region

#Region "Properties"

    ' FILENAME
    Private _FILENAME As String

    ''' <summary>
    ''' Represents the FILENAME property.
    ''' </summary>
    Public Property FILENAME As String
        Get
            Return _FILENAME
        End Get
        Set(ByVal value As String)
            _FILENAME = value
        End Set
    End Property

    ' DISPLAYFILENAME
    Private _DISPLAYFILENAME As String

    ''' <summary>
    ''' Represents the DISPLAYFILENAME property.
    ''' </summary>
    Public Property DISPLAYFILENAME As String
        Get
            Return _DISPLAYFILENAME
        End Get
        Set(ByVal value As String)
            _DISPLAYFILENAME = value
        End Set
    End Property

    ' WEBFILENAME
    Private _WEBFILENAME As String

    ''' <summary>
    ''' Represents the WEBFILENAME property.
    ''' </summary>
    Public Property WEBFILENAME As String
        Get
            Return _WEBFILENAME
        End Get
        Set(ByVal value As String)
            _WEBFILENAME = value
        End Set
    End Property

#End Region

#Region "Methods - Overriding methods from the base class "

    ''' <summary>
    ''' Overrides the DataFormInstanceID in the base class.
    ''' </summary>
    ''' <value>A Guid representing the ZipCityStateImport form data instance.</value>
    Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
        Get
            Return ZipCityStateImportAddForm.SpecId
        End Get
    End Property

    ''' <summary>
    ''' Returns a DataFormItem object from the ZipCityStateImport form's data.
    ''' </summary>
    ''' <returns>A DataFormItem object containing the form's data.</returns>
    Public Overrides Function ToDataFormItem() As XmlTypes.DataForms.DataFormItem
        Return BuildDataFormItemForSave()
    End Function

    ''' <summary>
    ''' Assigns the values contained in a DataFormItem to it's corresponding ZipCityStateImport form data object properties.
    ''' </summary>
    ''' <param name="dfi">A DataFormItem object.</param>
    Friend Sub SetValues(ByVal dfi As XmlTypes.DataForms.DataFormItem)

        If (dfi Is Nothing) Then
            Return
        End If

        Dim value As Object = Nothing
        Dim dfValue As XmlTypes.DataForms.DataFormFieldValue = Nothing

        Dim _FILENAME As String = Nothing
        ' value and dfValue are cleared before each field read by hand, so a value left from an
        ' earlier field cannot stand in for this one.
        value = Nothing
        dfValue = Nothing
        ' FILENAME is read directly rather than through TryGetValueForPropertyAssignment. A
        ' missing field, a null field value, Nothing or DBNull leaves the property unchanged. Any
        ' other value goes through CStr, which throws InvalidCastException for a type it cannot
        ' convert.
        If (dfi.TryGetValue("FILENAME", dfValue)) Then
            If (dfValue IsNot Nothing) Then
                value = dfValue.Value
                If (value IsNot Nothing AndAlso Not value Is System.DBNull.Value) Then
                    ' Both branches apply CStr, and for a String it returns the same text.
                    If (TypeOf (value) Is System.String) Then
                        Me.FILENAME = CStr(value)
                    Else
                        Me.FILENAME = CStr(value)
                    End If
                End If
            End If
        End If

        Dim _DISPLAYFILENAME As String = Nothing
        ' DISPLAYFILENAME goes through the shared helper. Its handling of DBNull and non-string
        ' values therefore rests on that helper, not on the explicit checks used for FILENAME and
        ' WEBFILENAME.
        If (dfi.TryGetValueForPropertyAssignment("DISPLAYFILENAME", _DISPLAYFILENAME)) Then
            Me.DISPLAYFILENAME = _DISPLAYFILENAME
        End If

        Dim _WEBFILENAME As String = Nothing
        value = Nothing
        dfValue = Nothing
        ' The same rules as FILENAME apply: missing, Nothing and DBNull are skipped, and anything
        ' else is converted with CStr.
        If (dfi.TryGetValue("WEBFILENAME", dfValue)) Then
            If (dfValue IsNot Nothing) Then
                value = dfValue.Value
                If (value IsNot Nothing AndAlso Not value Is System.DBNull.Value) Then
                    If (TypeOf (value) Is System.String) Then
                        Me.WEBFILENAME = CStr(value)
                    Else
                        Me.WEBFILENAME = CStr(value)
                    End If
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Returns a DataFormItem object with the ZipCityStateImport form's data to be saved.
    ''' </summary>
    ''' <returns>A DataFormItem object containing the form's data.</returns>
    Private Function BuildDataFormItemForSave() As XmlTypes.DataForms.DataFormItem

        Dim dfi As XmlTypes.DataForms.DataFormItem = New XmlTypes.DataForms.DataFormItem

        Dim value As Object = Nothing

        ' Each property is written under its own field name. An unset name reaches
        ' SetValueIfNotNull as Nothing.
        value = Me.FILENAME
        Call dfi.SetValueIfNotNull("FILENAME", value)

        value = Me.DISPLAYFILENAME
        Call dfi.SetValueIfNotNull("DISPLAYFILENAME", value)

        value = Me.WEBFILENAME
        Call dfi.SetValueIfNotNull("WEBFILENAME", value)

        Return dfi

    End Function

    ''' <summary>
    ''' Initializes the object instance's properties with the values from a DataFormItem.
    ''' </summary>
    ''' <param name="dataFormItem">The DataFormItem to use when initializing the add form data object's properties.</param>
    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As XmlTypes.DataForms.DataFormItem)
        SetValues(dataFormItem)
    End Sub

#End Region

End Class
End Namespace
