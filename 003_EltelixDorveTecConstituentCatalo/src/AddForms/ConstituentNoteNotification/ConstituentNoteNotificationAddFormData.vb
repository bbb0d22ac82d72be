' Holds the field values of the constituent note notification add form and converts them to and
' from a DataFormItem, the keyed value bag the web API exchanges. Values come in through the
' constructors or SetValuesFromDataFormItem, and both paths lead into SetValues. ToDataFormItem
' goes the other way through BuildDataFormItemForSave. DataFormInstanceID ties each instance to
' the spec id published by ConstituentNoteNotificationAddForm, so the two classes must stay
' paired. Fields not found in an incoming item keep their current values, including the defaults
' set on their declarations.
Option Explicit On
Option Strict On
Option Infer Off

Imports System
Imports System.Xml.Serialization

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes

Namespace AddForms.ConstituentNoteNotification
    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class ConstituentNoteNotificationAddFormData
        Inherits Eltelix.DorveTec.WebAPI.AddFormData

        Private _RECORDTYPE As String

        ''' <summary>
        ''' Starts as False rather than Nothing, so a fresh instance carries a value for this field
        ''' into BuildDataFormItemForSave unless a caller sets it to Nothing.
        ''' </summary>
        Private _DISPLAYNOTIFICATIONWINDOW As Boolean? = False

        Private _VALIDUNTIL As System.DateTime?

        Private _APPUSERRECORDTYPEID As System.Guid?

        Private _APPUSERIDSETREGISTERID As System.Guid?

        ''' <summary>
        ''' Defaults to All_Users. As a plain enum it can never be Nothing, so a value is always
        ''' handed to the item on save.
        ''' </summary>
        Private _APPLYTOCODE As APPLYTOCODEVALUES = APPLYTOCODEVALUES.All_Users

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Used for load replies. When the reply or its item is missing, the instance keeps its
        ''' declaration defaults instead of failing.
        ''' </summary>
        Friend Sub New(
            ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply,
            ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
            If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
                Me.SetValues(reply.DataFormItem)
            End If
        End Sub

        Public Sub New(
            ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            Me.SetValues(dfi)
        End Sub

        ''' <summary>
        ''' Passes the raw XML to the inherited string overload of SetValuesFromDataFormItem, since
        ''' only the DataFormItem overload is overridden here.
        ''' </summary>
        Public Sub New(
            ByVal dataFormItemXml As String)
            Me.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

        Public Property RECORDTYPE() As String
            Get
                Return _RECORDTYPE
            End Get
            Set
                _RECORDTYPE = value
            End Set
        End Property

        Public Property DISPLAYNOTIFICATIONWINDOW() As Boolean?
            Get
                Return _DISPLAYNOTIFICATIONWINDOW
            End Get
            Set
                _DISPLAYNOTIFICATIONWINDOW = value
            End Set
        End Property

        Public Property VALIDUNTIL() As System.DateTime?
            Get
                Return _VALIDUNTIL
            End Get
            Set
                _VALIDUNTIL = value
            End Set
        End Property

        Public Property APPUSERRECORDTYPEID() As System.Guid?
            Get
                Return _APPUSERRECORDTYPEID
            End Get
            Set
                _APPUSERRECORDTYPEID = value
            End Set
        End Property

        Public Property APPUSERIDSETREGISTERID() As System.Guid?
            Get
                Return _APPUSERIDSETREGISTERID
            End Get
            Set
                _APPUSERIDSETREGISTERID = value
            End Set
        End Property

        ''' <summary>
        ''' The numbers matter: SetValues reads this field as a Byte and casts it, so a 1 read from
        ''' an item becomes Selected_Users.
        ''' </summary>
        Public Enum APPLYTOCODEVALUES
            All_Users = 0
            Selected_Users = 1
        End Enum
        Public Property APPLYTOCODE() As APPLYTOCODEVALUES
            Get
                Return _APPLYTOCODE
            End Get
            Set
                _APPLYTOCODE = value
            End Set
        End Property

        Public Overrides ReadOnly Property DataFormInstanceID() As Guid
            Get
                Return ConstituentNoteNotificationAddForm.SpecId
            End Get
        End Property

        Public Overrides Function ToDataFormItem() As DataForms.DataFormItem
            Return Me.BuildDataFormItemForSave()
        End Function

        ''' <summary>
        ''' Reads each field by name and assigns it only when TryGetValueForPropertyAssignment
        ''' reports success, so an absent field leaves the property as it was rather than clearing
        ''' it. A Nothing item returns at once with no change.
        ''' </summary>
        Friend Sub SetValues(
            ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            If dfi Is Nothing Then Return

            Dim value As Object = Nothing
            Dim dfValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing

            Dim RECORDTYPE As String = Nothing
            RECORDTYPE = Nothing
            If dfi.TryGetValueForPropertyAssignment("RECORDTYPE", RECORDTYPE) Then
                Me.RECORDTYPE = RECORDTYPE
            End If

            ' The Boolean and Guid locals below are non-nullable so they fit the typed lookup.
            ' Only a successful read turns them into a value for the nullable property, so their
            ' starting False or Guid.Empty never reaches the property by itself.
            Dim DISPLAYNOTIFICATIONWINDOW As Boolean = False
            If dfi.TryGetValueForPropertyAssignment("DISPLAYNOTIFICATIONWINDOW", DISPLAYNOTIFICATIONWINDOW) Then
                Me.DISPLAYNOTIFICATIONWINDOW = DISPLAYNOTIFICATIONWINDOW
            End If

            ' Unlike the other locals this one is already nullable, so the lookup result passes
            ' straight to the property.
            Dim VALIDUNTIL As System.DateTime? = Nothing
            If dfi.TryGetValueForPropertyAssignment("VALIDUNTIL", VALIDUNTIL) Then
                Me.VALIDUNTIL = VALIDUNTIL
            End If

            Dim APPUSERRECORDTYPEID As System.Guid = Nothing
            APPUSERRECORDTYPEID = Nothing
            If dfi.TryGetValueForPropertyAssignment("APPUSERRECORDTYPEID", APPUSERRECORDTYPEID) Then
                Me.APPUSERRECORDTYPEID = APPUSERRECORDTYPEID
            End If

            Dim APPUSERIDSETREGISTERID As System.Guid = Nothing
            APPUSERIDSETREGISTERID = Nothing
            If dfi.TryGetValueForPropertyAssignment("APPUSERIDSETREGISTERID", APPUSERIDSETREGISTERID) Then
                Me.APPUSERIDSETREGISTERID = APPUSERIDSETREGISTERID
            End If

            ' Read as a Byte and converted with CType, which does not check the number against the
            ' named members. A 0 gives All_Users, a 1 gives Selected_Users, and any other byte is
            ' stored as an unnamed enum value.
            Dim APPLYTOCODE As Byte = Nothing
            If dfi.TryGetValueForPropertyAssignment("APPLYTOCODE", APPLYTOCODE) Then
                Me.APPLYTOCODE = CType(APPLYTOCODE, APPLYTOCODEVALUES)
            End If

        End Sub

        ''' <summary>
        ''' Builds a fresh item on every call, boxing each property into value before handing it
        ''' over by field name. Nullable properties that hold Nothing box to a null reference.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()

            Dim value As Object = Nothing
            value = Me.RECORDTYPE
            ' stringValue
            dfi.SetValueIfNotNull("RECORDTYPE", value)

            value = Me.DISPLAYNOTIFICATIONWINDOW
            ' booleanValue
            dfi.SetValueIfNotNull("DISPLAYNOTIFICATIONWINDOW", value)

            value = Me.VALIDUNTIL
            dfi.SetValueIfNotNull("VALIDUNTIL", value)

            value = Me.APPUSERIDSETREGISTERID
            ' guidValue
            dfi.SetValueIfNotNull("APPUSERIDSETREGISTERID", value)

            ' Boxing the enum always yields an enum value, never Nothing, so this field is passed
            ' on every time.
            value = Me.APPLYTOCODE
            dfi.SetValueIfNotNull("APPLYTOCODE", value)

            Return dfi
        End Function

        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataForms.DataFormItem)
            Me.SetValues(dataFormItem)
        End Sub

    End Class

End Namespace
