Option Strict On
Option Explicit On

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.Server
Imports BBAF = Eltelix.DorveTec
Imports tsvc = Eltelix.DorveTec.WebAPI.ServiceProxy
Imports dfi = Eltelix.DorveTec.XmlTypes.DataForms
Imports afw = Eltelix.DorveTec.WebAPI


Namespace EditForms.AlternateLookupID

''' <summary>Contains typed data from the DorveTec.AlternateLookupIDEditForm DataForm definition.</summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class AlternateLookupIDEditFormData
    Inherits EditFormData

    ''' <summary>
    ''' The type of the alternate lookup ID.
    ''' </summary>
    Public Property ALTERNATELOOKUPIDTYPECODEID As System.Nullable(Of Guid)
    ''' <summary>
    ''' The value of the alternate lookup ID for the constituent.
    ''' </summary>
    Public Property ALTERNATELOOKUPID As System.String

    ''' <summary>
    ''' Creates an unbound AlternateLookupIDEditFormData instance.
    ''' </summary>
    Public Sub New()
        MyBase.New(Nothing)
    End Sub

    ''' <summary>
    ''' Creates a AlternateLookupIDEditFormData instance using the data loaded by the supplied load
    ''' request/reply.
    ''' <param name="reply">The DataFormLoadReply from a Data Form service operation.</param>
    ''' <param name="request">The DataFormLoadRequest from a Data Form service operation.</param>
    ''' </summary>
    Friend Sub New(ByVal reply As tsvc.DataFormLoadReply, ByVal request As tsvc.DataFormLoadRequest)
        ' request is dereferenced before reply is checked, so request must not be Nothing. A
        ' Nothing reply or DataFormItem leaves both fields unset.
        MyBase.New(request.RecordID)
        If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then SetValues(reply.DataFormItem)
    End Sub

    ''' <summary>
    ''' Creates a AlternateLookupIDEditFormData instance using the values from the supplied data form item.
    ''' </summary>
    Public Sub New(ByVal dfi As dfi.DataFormItem)
        ' There is no explicit MyBase.New here, so the base parameterless constructor runs
        ' implicitly. A Nothing item gives an empty instance.
        If (dfi IsNot Nothing) Then
            SetValues(dfi)
        End If
    End Sub

    ''' <summary>
    ''' Creates a AlternateLookupIDEditFormData instance using values from the supplied xml that
    ''' represents a data form item for AlternateLookupIDEditForm.
    ''' </summary>
    Public Sub New(ByVal dataFormItemXml As String)
        MyBase.SetValuesFromDataFormItem(dataFormItemXml)
    End Sub

    ''' <summary>
    ''' Returns the DataFormInstanceID for this form (instance of AlternateLookupIDEditForm).
    ''' </summary>
    Public Overrides ReadOnly Property DataFormInstanceID As System.Guid
        Get
            ' The form identity comes from AlternateLookupIDEditForm, so a save built from this
            ' instance is addressed to that form.
            Return AlternateLookupIDEditForm.SpecId
        End Get
    End Property

    ''' <summary>
    ''' Converts the data to a DataFormItem to be used for saving.
    ''' </summary>
    ''' <returns>The DataFormItem containing the state of the DataForm.</returns>
    Public Overrides Function ToDataFormItem() As dfi.DataFormItem
        Return BuildDataFormItemForSave()
    End Function

    Friend Sub SetValues(ByVal dfi As dfi.DataFormItem)
        Dim value As Object = Nothing
        Dim fieldValue As dfi.DataFormFieldValue = Nothing

        Dim tempString As String = Nothing
        Dim tempGuid As Guid = Nothing

        ' Setting a Guid to Nothing gives its default value. The type and the ID are read
        ' independently, so either may be set while the other stays Nothing.
        tempGuid = Nothing
        If dfi.TryGetValueForPropertyAssignment("ALTERNATELOOKUPIDTYPECODEID", tempGuid) Then
            Me.ALTERNATELOOKUPIDTYPECODEID = tempGuid
        End If
        tempString = Nothing
        If dfi.TryGetValueForPropertyAssignment("ALTERNATELOOKUPID", tempString) Then
            Me.ALTERNATELOOKUPID = tempString
        End If
    End Sub

    Private Function BuildDataFormItemForSave() As dfi.DataFormItem
        Dim dataFormItem As New BBAF.XmlTypes.DataForms.DataFormItem

        Dim value As Object = Nothing

        ' Boxing a Nullable that has no value gives Nothing, so an unset type reaches
        ' SetValueIfNotNull as Nothing. The ID string is handled the same way when Nothing.
        value = Me.ALTERNATELOOKUPIDTYPECODEID
        dataFormItem.SetValueIfNotNull("ALTERNATELOOKUPIDTYPECODEID", value)
        value = Me.ALTERNATELOOKUPID
        dataFormItem.SetValueIfNotNull("ALTERNATELOOKUPID", value)

        Return dataFormItem
    End Function

    ''' <summary>
    ''' Assigns the data in the supplied xml to the data form data item.
    ''' </summary>
    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As dfi.DataFormItem)
        Me.SetValues(dataFormItem)
    End Sub

End Class

End Namespace
