' Holds the loaded field values of the constituent attachment view form: an entry date, title,
' author, attachment type, file contents and file name. An instance is filled either from a
' `DataFormLoadReply` or from data form item XML, and both paths end in `SetValues`. `SetValues`
' reads each field by name from a `DataFormItem` and copies it into the matching property.
' `DataFormInstanceID` links the data back to `ConstituentAttachmentViewForm`, whose `SpecId`
' identifies the form this data belongs to.
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace ViewForms.ConstituentAttachment

    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class ConstituentAttachmentViewFormData
        Inherits ViewFormData


        <DebuggerNonUserCodeAttribute()> _
        Public Property [DATEENTERED]() As Nullable(Of Date)
            Get
                Return _DATEENTERED
            End Get
            Set(ByVal value As Nullable(Of Date))
                _DATEENTERED = value
            End Set
        End Property
        Private _DATEENTERED As Nullable(Of Date)

        <DebuggerNonUserCodeAttribute()> _
        Public Property [TITLE]() As String
            Get
                Return _TITLE
            End Get
            Set(ByVal value As String)
                _TITLE = value
            End Set
        End Property
        Private _TITLE As String

        <DebuggerNonUserCodeAttribute()> _
        Public Property [AUTHOR]() As String
            Get
                Return _AUTHOR
            End Get
            Set(ByVal value As String)
                _AUTHOR = value
            End Set
        End Property
        Private _AUTHOR As String

        <DebuggerNonUserCodeAttribute()> _
        Public Property [ATTACHMENTTYPE]() As String
            Get
                Return _ATTACHMENTTYPE
            End Get
            Set(ByVal value As String)
                _ATTACHMENTTYPE = value
            End Set
        End Property
        Private _ATTACHMENTTYPE As String

        ''' <summary>
        ''' Raw bytes of the attachment. `SetValues` fills it from either a byte array or a data
        ''' list string that is turned into bytes.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()> _
        Public Property [FILE]() As Byte()
            Get
                Return _FILE
            End Get
            Set(ByVal value As Byte())
                _FILE = value
            End Set
        End Property
        Private _FILE As Byte()

        <DebuggerNonUserCodeAttribute()> _
        Public Property [FILENAME]() As String
            Get
                Return _FILENAME
            End Get
            Set(ByVal value As String)
                _FILENAME = value
            End Set
        End Property
        Private _FILENAME As String


        <DebuggerNonUserCodeAttribute()>
        Public Sub New()
            MyBase.New
        End Sub

        ''' <summary>
        ''' A null reply, or a reply without a `DataFormItem`, leaves every property at its default
        ''' (`Nothing`), so callers get an empty instance rather than an exception.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()>
        Public Sub New(ByVal reply As DataFormLoadReply)
            MyBase.New
            If (reply IsNot Nothing) Then
                If (reply.DataFormItem IsNot Nothing) Then
                    Me.SetValues(reply.DataFormItem)
                End If
            End If
        End Sub

        ''' <summary>
        ''' The XML text goes to the inherited string overload of `SetValuesFromDataFormItem`; the
        ''' `DataFormItem` override further down is what finally copies the fields.
        ''' </summary>
        <DebuggerNonUserCodeAttribute()>
        Public Sub New(ByVal dataFormItemXml As String)
            MyBase.New
            Me.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub


        ''' <summary>
        ''' Reports the form this data belongs to by reading the spec id held on
        ''' `ConstituentAttachmentViewForm`, so the two types share one identifier.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As Guid
            Get
                Return ConstituentAttachmentViewForm.SpecId
            End Get
        End Property


        '''<summary>
        ''' Sets the values on this instance using the values in the specified 
        ''' Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem instance.
        '''</summary>
        <DebuggerNonUserCodeAttribute()>
        Friend Overloads Sub SetValues(ByVal dfi As DataFormItem)
            ' Temporaries reused for every field: `tdt` for the date, `ts` for text, and `tfv` and
            ' `t` for the file field, which needs its raw value inspected.
            Dim tdt As Nullable(Of Date) = Nothing
            Dim tfv As DataFormFieldValue = Nothing
            Dim ts As String = Nothing
            Dim t As Object = Nothing


            ts = Nothing
            ' A property is assigned only when the lookup returns True, so a field missing from
            ' `dfi` keeps whatever value the property already had.
            If dfi.TryGetValueForPropertyAssignment("DATEENTERED", tdt) Then Me.DATEENTERED = tdt

            ts = Nothing
            If dfi.TryGetValueForPropertyAssignment("TITLE", ts) Then Me.TITLE = ts

            ts = Nothing
            If dfi.TryGetValueForPropertyAssignment("AUTHOR", ts) Then Me.AUTHOR = ts

            ts = Nothing
            If dfi.TryGetValueForPropertyAssignment("ATTACHMENTTYPE", ts) Then Me.ATTACHMENTTYPE = ts

            t = Nothing
            tfv = Nothing
            ' `FILE` cannot use the typed helper because its value may arrive in two shapes, so
            ' the raw field value is fetched and examined directly.
            If dfi.TryGetValue("FILE", tfv) Then
                If tfv IsNot Nothing Then
                    t = tfv.Value
                    ' A null or `DBNull` value skips the assignment, leaving `FILE` unchanged
                    ' rather than setting it to an empty array.
                    If (Not (t Is Nothing) AndAlso Not (t Is DBNull.Value)) Then
                        ' A string value is converted to bytes with
                        ' `DataListUtility.DataListStringValueToByteArray`, while any other value
                        ' is cast straight to `Byte()`; a value of any other type makes that cast
                        ' throw `InvalidCastException`.
                        If (TypeOf t Is String) Then
                            Me.FILE = DataListUtility.DataListStringValueToByteArray(CType(t, String))
                        Else
                            Me.FILE = CType(t, Byte())
                        End If
                    End If
                End If
            End If

            ts = Nothing
            If dfi.TryGetValueForPropertyAssignment("FILENAME", ts) Then Me.FILENAME = ts

        End Sub


        '''<summary> 
        ''' Sets the values on this instance using the values in the specified data form item. 
        '''</summary>
        <DebuggerNonUserCodeAttribute()>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
            ' Both construction paths reach this override, and it simply hands the item to
            ' `SetValues`.
            Me.SetValues(dataFormItem)
        End Sub

    End Class

End Namespace
