' Holds the field values of an add form and moves them to and from a DataFormItem. All three
' constructors that take input feed SetValues, either directly, through a load reply, or by
' handing XML to SetValuesFromDataFormItem. SetValues copies only the fields that the item can
' supply. ToDataFormItem builds a fresh item for saving that carries only NAME,
' GLOBALCHANGEDATAFORMITEM and SITEID. DISPLAYNAME, OWNERID and ISSITEREQUIRED are read on load
' but are not written back.
Imports System
Imports System.CodeDom.Compiler
Imports System.ComponentModel

Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI
Imports Proxies = Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace AddForms.GlobalChangeInstance

    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class GlobalChangeAddForm2Data
        Inherits AddFormData

        Private _DISPLAYNAME As String
        Private _NAME As String
        Private _GLOBALCHANGEDATAFORMITEM As String
        ''' <summary>
        ''' The nullable fields stay Nothing until a loaded item supplies a value, so callers can
        ''' tell an absent value from Guid.Empty or False.
        ''' </summary>
        Private _OWNERID As System.Nullable(Of Guid)
        Private _SITEID As System.Nullable(Of Guid)
        Private _ISSITEREQUIRED As System.Nullable(Of Boolean)

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' If the reply is Nothing or carries no DataFormItem, every property keeps its default of
        ''' Nothing. The request argument is not read here.
        ''' </summary>
        Friend Sub New(ByVal reply As Proxies.DataFormLoadReply, ByVal request As Proxies.DataFormLoadRequest)

            MyBase.New()
            If Not reply Is Nothing AndAlso Not reply.DataFormItem Is Nothing Then
                SetValues(reply.DataFormItem)
            End If

        End Sub

        Public Sub New(ByVal dfi As DataFormItem)

            MyBase.New()
            SetValues(dfi)

        End Sub
        ''' <summary>
        ''' The string goes to the SetValuesFromDataFormItem overload that takes XML, not to the
        ''' DataFormItem override below.
        ''' </summary>
        Public Sub New(ByVal dataFormItemXml As String)
            MyBase.New()

            Me.SetValuesFromDataFormItem(dataFormItemXml)

        End Sub

        Public Property DISPLAYNAME() As String
            Get
                Return _DISPLAYNAME
            End Get
            Set(ByVal value As String)
                _DISPLAYNAME = value
            End Set
        End Property

        Public Property NAME() As String
            Get
                Return _NAME
            End Get
            Set(ByVal value As String)
                _NAME = value
            End Set
        End Property

        Public Property GLOBALCHANGEDATAFORMITEM() As String
            Get
                Return _GLOBALCHANGEDATAFORMITEM
            End Get
            Set(ByVal value As String)
                _GLOBALCHANGEDATAFORMITEM = value
            End Set
        End Property

        Public Property OWNERID() As System.Nullable(Of Guid)
            Get
                Return _OWNERID
            End Get
            Set(ByVal value As System.Nullable(Of Guid))
                _OWNERID = value
            End Set
        End Property

        Public Property SITEID() As System.Nullable(Of Guid)
            Get
                Return _SITEID
            End Get
            Set(ByVal value As System.Nullable(Of Guid))
                _SITEID = value
            End Set
        End Property

        Public Property ISSITEREQUIRED() As System.Nullable(Of Boolean)
            Get
                Return _ISSITEREQUIRED
            End Get
            Set(ByVal value As System.Nullable(Of Boolean))
                _ISSITEREQUIRED = value
            End Set
        End Property
        ''' <summary>
        ''' Ties this data object to its form spec, so the identifier comes from
        ''' GlobalChangeAddForm2.SpecId rather than from any instance state.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As Guid
            Get
                Return GlobalChangeAddForm2.SpecId
            End Get
        End Property

        Public Overrides Function ToDataFormItem() As DataFormItem
            Return Me.BuildDataFormItemForSave()
        End Function

        ''' <summary>
        ''' Returns with no change when dfi is Nothing. A property is only assigned when its lookup
        ''' succeeds, so a field missing from the item keeps whatever value the property already
        ''' held.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As DataFormItem)
            If dfi Is Nothing Then
                Exit Sub
            End If
            Dim isNull As Object = Nothing
            Dim dffv As DataFormFieldValue = Nothing
            Dim tempString As String = Nothing

            ' Each temp is reset before its lookup so a failed call does not leave the previous
            ' field's value behind.
            tempString = Nothing
            If dfi.TryGetValueForPropertyAssignment("DISPLAYNAME", tempString) Then
                DISPLAYNAME = tempString

            End If

            tempString = Nothing
            If dfi.TryGetValueForPropertyAssignment("NAME", tempString) Then
                NAME = tempString

            End If

            tempString = Nothing
            If dfi.TryGetValueForPropertyAssignment("GLOBALCHANGEDATAFORMITEM", tempString) Then
                GLOBALCHANGEDATAFORMITEM = tempString

            End If

            ' tempGuid is non-nullable, so a successful lookup always gives the property a value,
            ' even Guid.Empty; only a failed lookup leaves it Nothing.
            Dim tempGuid As Guid
            tempGuid = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("OWNERID", tempGuid) Then
                OWNERID = tempGuid

            End If
            tempGuid = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("SITEID", tempGuid) Then
                SITEID = tempGuid

            End If

            ' Same pattern as the Guids: a successful read of False still sets ISSITEREQUIRED to a
            ' non-null False.
            Dim tempBoolean As Boolean
            tempBoolean = False
            If dfi.TryGetValueForPropertyAssignment("ISSITEREQUIRED", tempBoolean) Then
                ISSITEREQUIRED = tempBoolean

            End If

        End Sub

        ''' <summary>
        ''' Each property is boxed into val before the call. An unset SITEID boxes to Nothing, not
        ''' Guid.Empty, so SetValueIfNotNull receives a null for it.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As DataFormItem
            Dim dfi As New DataFormItem
            Dim val As Object = Nothing

            val = Me.NAME
            dfi.SetValueIfNotNull("NAME", val)

            val = Me.GLOBALCHANGEDATAFORMITEM
            dfi.SetValueIfNotNull("GLOBALCHANGEDATAFORMITEM", val)

            val = Me.SITEID
            dfi.SetValueIfNotNull("SITEID", val)

            Return dfi
        End Function

        ''' <summary>
        ''' Routes loads made through the base class into the same field mapping the constructors
        ''' use.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            Me.SetValues(dataFormItem)
        End Sub
    End Class

End Namespace
