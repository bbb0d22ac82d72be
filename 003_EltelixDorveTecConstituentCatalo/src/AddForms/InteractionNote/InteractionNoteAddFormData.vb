#If Not SILVERLIGHT Then
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
#End If
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.Utilities
Imports Eltelix.DorveTec.XmlTypes.DataForms


Namespace AddForms.InteractionNote

''' <summary>
''' Code generated data class for form 'Interaction Note'. DO NOT EDIT THIS CODE
''' if you wish to make modifications to this class, make changes to a separate
''' class file in this project.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class InteractionNoteAddFormData
    Inherits AddFormData

    Public Sub New()
        MyBase.New()
    End Sub

#If Not SILVERLIGHT Then
    Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
        MyBase.New()

        If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then SetValues(reply.DataFormItem)
    End Sub
#End If

    Public Sub New(ByVal dfi As DataFormItem)
        MyBase.New()
        SetValues(dfi)
    End Sub

    ''' <summary>
    ''' Create a data class object from a serialized data class object.
    ''' </summary>
    ''' <param name="dataFormItemXml">Serialized data class object</param>
    Public Sub New(ByVal dataFormItemXml As String)
        MyBase.New()
        SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

    ''' <summary>
    ''' Gets or sets the value for the 'HEADERCONTENTKEY' field in this data class object.
    ''' </summary>
    Public Property [HEADERCONTENTKEY]() As String

    ''' <summary>
    ''' Gets or sets the value for the 'TITLE' field in this data class object.
    ''' </summary>
    Public Property [TITLE]() As String

    ''' <summary>
    ''' Gets or sets the value for the 'DATEENTERED' field in this data class object.
    ''' </summary>
    Public Property [DATEENTERED]() As Date?

    ''' <summary>
    ''' Gets or sets the value for the 'AUTHORID' field in this data class object.
    ''' </summary>
    Public Property [AUTHORID]() As Guid?

    ''' <summary>
    ''' Gets or sets the value for the 'NOTETYPECODEID' field in this data class object.
    ''' </summary>
    Public Property [NOTETYPECODEID]() As Guid?

    ''' <summary>
    ''' Gets or sets the value for the 'TEXTNOTE' field in this data class object.
    ''' </summary>
    Public Property [TEXTNOTE]() As String

    ''' <summary>
    ''' Gets or sets the value for the 'HTMLNOTE' field in this data class object.
    ''' </summary>
    Public Property [HTMLNOTE]() As String

    ''' <summary>
    ''' Returns the Data Form Instance Id for form 'Interaction Note'.
    ''' </summary>
    Public Overrides ReadOnly Property DataFormInstanceID As Guid
        Get
            Return InteractionNoteAddForm.SpecId
        End Get
    End Property

    ''' <summary>
    ''' Converts this data class object into a dataform item object.
    ''' </summary>
    Public Overrides Function ToDataFormItem() As DataFormItem
        Return BuildDataFormItemForSave()
    End Function

    ''' <summary>
    ''' Sets the values for this data class object from a dataform item object.
    ''' </summary>
    Friend Sub SetValues(ByVal dfi As DataFormItem)
        If dfi Is Nothing Then Exit Sub

        Dim dfv As Object = Nothing
        Dim dfFV As DataFormFieldValue = Nothing
        Dim dfsv As String = Nothing

#Region " 'HEADERCONTENTKEY' to 'HEADERCONTENTKEY' "
        dfsv = Nothing
        If dfi.TryGetValueForPropertyAssignment("HEADERCONTENTKEY", dfsv) Then
            Me.HEADERCONTENTKEY = dfsv
        End If
#End Region

#Region " 'TITLE' to 'TITLE' "
        dfsv = Nothing
        If dfi.TryGetValueForPropertyAssignment("TITLE", dfsv) Then
            Me.TITLE = dfsv
        End If
#End Region

#Region " 'DATEENTERED' to 'DATEENTERED' "
        Dim DATEENTEREDValue As Date?
        If dfi.TryGetValueForPropertyAssignment("DATEENTERED", DATEENTEREDValue) Then
            Me.DATEENTERED = DATEENTEREDValue
        End If
#End Region

#Region " 'AUTHORID' to 'AUTHORID' "
        Dim AUTHORIDGuid As Guid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("AUTHORID", AUTHORIDGuid) Then
            Me.AUTHORID = AUTHORIDGuid
        End If
#End Region

#Region " 'NOTETYPECODEID' to 'NOTETYPECODEID' "
        Dim NOTETYPECODEIDGuid As Guid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("NOTETYPECODEID", NOTETYPECODEIDGuid) Then
            Me.NOTETYPECODEID = NOTETYPECODEIDGuid
        End If
#End Region

#Region " 'TEXTNOTE' to 'TEXTNOTE' "
        dfsv = Nothing
        If dfi.TryGetValueForPropertyAssignment("TEXTNOTE", dfsv) Then
            Me.TEXTNOTE = dfsv
        End If
#End Region

#Region " 'HTMLNOTE' to 'HTMLNOTE' "
        dfv = Nothing
        dfFV = Nothing
        If dfi.TryGetValue("HTMLNOTE", dfFV) Then
            If dfFV IsNot Nothing Then
                dfv = dfFV.Value
                If dfv IsNot Nothing AndAlso dfv IsNot DBNull.Value Then
                    If TypeOf dfv Is String Then
                        Me.HTMLNOTE = CType(dfv, String)
                    Else
                        Me.HTMLNOTE = CStr(dfv)
                    End If
                End If
            End If
        End If
#End Region

    End Sub

    ''' <summary>
    ''' Get the dataform item object from this data class object.
    ''' </summary>
    Private Function BuildDataFormItemForSave() As DataFormItem
        Dim dfi As New DataFormItem
        Dim dfv As Object = Nothing

#Region " 'TITLE' to 'TITLE' "
        dfv = TITLE
        dfi.SetValueIfNotNull("TITLE", dfv)
#End Region

#Region " 'DATEENTERED' to 'DATEENTERED' "
        dfv = DATEENTERED
        dfi.SetValueIfNotNull("DATEENTERED", dfv)
#End Region

#Region " 'AUTHORID' to 'AUTHORID' "
        dfv = AUTHORID
        dfi.SetValueIfNotNull("AUTHORID", dfv)
#End Region

#Region " 'NOTETYPECODEID' to 'NOTETYPECODEID' "
        dfv = NOTETYPECODEID
        dfi.SetValueIfNotNull("NOTETYPECODEID", dfv)
#End Region

#Region " 'TEXTNOTE' to 'TEXTNOTE' "
        dfv = TEXTNOTE
        dfi.SetValueIfNotNull("TEXTNOTE", dfv)
#End Region

#Region " 'HTMLNOTE' to 'HTMLNOTE' "
        dfv = HTMLNOTE
        dfi.SetValueIfNotNull("HTMLNOTE", dfv)
#End Region

        Return dfi

    End Function

    ''' <summary>
    ''' Sets the values to this data class from a given dataform item.
    ''' </summary>
    ''' <param name="dataFormItem">DataForm item to set values from.</param>
    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
        SetValues(dataFormItem)
    End Sub

End Class

End Namespace
