' Holds the values of a constituent note notification edit form as typed properties and converts
' them to and from a DataFormItem for loading and saving. Properties are filled through SetValues
' from a load reply, a DataFormItem or a call from the base class, and ToDataFormItem builds a new
' item from them for saving. Field names are matched as upper-case strings, and DataFormInstanceID
' ties the data to ConstituentNoteNotificationEditForm.SpecId.
Imports System
Imports System.CodeDom.Compiler

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.ConstituentNote

    ''' <summary>
    ''' Each property has one private field, and the same field name is used when reading and
    ''' writing the item, so renaming a property means changing both strings.
    ''' </summary>
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentNoteNotificationEditFormData
        Inherits EditFormData
        Private _RECORDTYPE As String
        Private _DISPLAYNOTIFICATIONWINDOW As Nullable(Of Boolean)
        Private _VALIDUNTIL As Nullable(Of DateTime)
        Private _APPUSERRECORDTYPEID As Nullable(Of Guid)
        Private _APPUSERIDSETREGISTERID As Nullable(Of Guid)
        ''' <summary>
        ''' Starts at All_Users, so an object made with the parameterless constructor, or read from
        ''' an item without APPLYTOCODE, reports All_Users rather than an unset value.
        ''' </summary>
        Private _APPLYTOCODE As APPLYTOCODEVALUES = APPLYTOCODEVALUES.All_Users

        Public Sub New()
            MyBase.New(Nothing)
        End Sub

        ''' <summary>
        ''' The request must not be Nothing, because RecordID is read before any check; a missing
        ''' reply or reply item keeps that record ID and leaves every property at its default.
        ''' </summary>
        Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
            MyBase.New(request.RecordID)
            If reply Is Nothing OrElse reply.DataFormItem Is Nothing Then Exit Sub
            SetValues(reply.DataFormItem)
        End Sub

        ''' <summary>
        ''' A Nothing item leaves every property at its default instead of throwing.
        ''' </summary>
        Public Sub New(ByVal dfi As DataFormItem)
            If dfi Is Nothing Then Exit Sub
            SetValues(dfi)
        End Sub

        Public Sub New(ByVal dataFormItemXml As String)
            SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

        Public Property RECORDTYPE() As String
            Get
                Return _RECORDTYPE
            End Get
            Set(ByVal value As String)
                _RECORDTYPE = value
            End Set
        End Property

        Public Property DISPLAYNOTIFICATIONWINDOW() As Nullable(Of Boolean)
            Get
                Return _DISPLAYNOTIFICATIONWINDOW
            End Get
            Set(ByVal value As Nullable(Of Boolean))
                _DISPLAYNOTIFICATIONWINDOW = value
            End Set
        End Property

        Public Property VALIDUNTIL() As Nullable(Of DateTime)
            Get
                Return _VALIDUNTIL
            End Get
            Set(ByVal value As Nullable(Of DateTime))
                _VALIDUNTIL = value
            End Set
        End Property

        Public Property APPUSERRECORDTYPEID() As Nullable(Of Guid)
            Get
                Return _APPUSERRECORDTYPEID
            End Get
            Set(ByVal value As Nullable(Of Guid))
                _APPUSERRECORDTYPEID = value
            End Set
        End Property

        Public Property APPUSERIDSETREGISTERID() As Nullable(Of Guid)
            Get
                Return _APPUSERIDSETREGISTERID
            End Get
            Set(ByVal value As Nullable(Of Guid))
                _APPUSERIDSETREGISTERID = value
            End Set
        End Property

        Public Property APPLYTOCODE() As APPLYTOCODEVALUES
            Get
                Return _APPLYTOCODE
            End Get
            Set(ByVal value As APPLYTOCODEVALUES)
                _APPLYTOCODE = value
            End Set
        End Property

        ''' <summary>
        ''' Points at the loader's shared SpecId, so this data always names the same form spec as
        ''' the loader that returns it.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As Guid
            Get
                Return ConstituentNoteNotificationEditForm.SpecId
            End Get
        End Property

        Public Overrides Function ToDataFormItem() As DataFormItem
            Return BuildDataFormItemForSave()
        End Function

        ''' <summary>
        ''' A property is assigned only when TryGetValueForPropertyAssignment returns True, so when
        ''' it returns False the property keeps its current value; calling this again on the same
        ''' object merges new values in rather than clearing old ones.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As DataFormItem)
            Dim tempBool As Boolean
            Dim tempNByte As Byte
            Dim tmpNDate As Nullable(Of DateTime)
            Dim fieldValue As DataFormFieldValue = Nothing
            Dim tempObj As Object = Nothing
            Dim tempStr As String = Nothing
            tempStr = Nothing

            If dfi.TryGetValueForPropertyAssignment("RECORDTYPE", tempStr) Then RECORDTYPE = tempStr
            tempBool = False
            ' The read goes into a plain Boolean, so a successful read always gives
            ' DISPLAYNOTIFICATIONWINDOW a value and can never set it to null.
            If dfi.TryGetValueForPropertyAssignment("DISPLAYNOTIFICATIONWINDOW", tempBool) Then DISPLAYNOTIFICATIONWINDOW = tempBool
            ' Unlike the Boolean and Guid fields, this one is read straight into a nullable, so a
            ' successful read can leave VALIDUNTIL with no value.
            If dfi.TryGetValueForPropertyAssignment("VALIDUNTIL", tmpNDate) Then VALIDUNTIL = tmpNDate
            Dim tempGuid As Guid = Guid.Empty
            ' As with the Boolean, a successful read through the plain Guid always gives the
            ' property a value.
            If dfi.TryGetValueForPropertyAssignment("APPUSERRECORDTYPEID", tempGuid) Then APPUSERRECORDTYPEID = tempGuid
            tempGuid = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("APPUSERIDSETREGISTERID", tempGuid) Then APPUSERIDSETREGISTERID = tempGuid
            tempNByte = 0
            ' The byte is cast to the enum: 1 becomes Selected_Users and 0 becomes All_Users, and
            ' because CType does not check the range, 5 gives an enum holding 5 with no named
            ' member.
            If dfi.TryGetValueForPropertyAssignment("APPLYTOCODE", tempNByte) Then APPLYTOCODE = CType(tempNByte, APPLYTOCODEVALUES)

        End Sub

        ''' <summary>
        ''' Each property is boxed into tempObj, and a Nullable with no value boxes to Nothing, so
        ''' an unset VALIDUNTIL reaches SetValueIfNotNull as Nothing. APPLYTOCODE is an enum and is
        ''' never Nothing, so it is always passed with a value.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As DataFormItem
            Dim dfi As New DataFormItem
            Dim tempObj As Object = Nothing
            tempObj = RECORDTYPE
            dfi.SetValueIfNotNull("RECORDTYPE", tempObj)
            tempObj = DISPLAYNOTIFICATIONWINDOW
            dfi.SetValueIfNotNull("DISPLAYNOTIFICATIONWINDOW", tempObj)
            tempObj = VALIDUNTIL
            dfi.SetValueIfNotNull("VALIDUNTIL", tempObj)
            tempObj = APPUSERIDSETREGISTERID
            dfi.SetValueIfNotNull("APPUSERIDSETREGISTERID", tempObj)
            tempObj = APPLYTOCODE
            dfi.SetValueIfNotNull("APPLYTOCODE", tempObj)
            Return dfi
        End Function

        ''' <summary>
        ''' The base-class entry point uses the same SetValues, so it merges values in the same way
        ''' the constructors do.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
            SetValues(dataFormItem)
        End Sub

        ''' <summary>
        ''' The underlying Integer values match the byte cast in SetValues, so changing a number
        ''' here changes how stored codes are read.
        ''' </summary>
        Public Enum APPLYTOCODEVALUES As Integer
            All_Users = 0
            Selected_Users = 1
        End Enum

    End Class
End Namespace
