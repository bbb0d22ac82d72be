' Holds the values of a constituent name-format edit form and moves them between typed properties
' and a DataFormItem. Loading goes through SetValues, which the constructors and
' SetValuesFromDataFormItem call. SetValues copies each field the item yields and turns the rows
' of the NAMEFORMATFUNCTIONS collection into NAMEFORMATFUNCTIONS_DATAITEM objects. Saving goes the
' other way, from ToDataFormItem through BuildDataFormItemForSave. DataFormInstanceID ties the
' object to the spec id exposed by ConstituentNameFormatEditForm.
#Region " Imports "

Imports System
Imports System.Collections.Generic

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Imports Eltelix.DorveTec.WebAPI.ServiceProxy

#End Region

Namespace EditForms.NameFormat

    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class ConstituentNameFormatEditFormData
        Inherits EditFormData

#Region " Properties "

    ''' <summary>
    ''' Nullable, so a field the loaded item does not supply stays Nothing rather than Guid.Empty;
    ''' the same holds for the other Nullable properties below.
    ''' </summary>
    Public Property CONSTITUENTID As System.Nullable(Of System.Guid)

    Public Property NAMEFORMATFUNCTIONID As System.Nullable(Of System.Guid)

    Public Property NAMEFORMATTYPECODEID As System.Nullable(Of System.Guid)

    Public Property PRIMARYADDRESSEE As System.Nullable(Of System.Boolean)

    Public Property PRIMARYSALUTATION As System.Nullable(Of System.Boolean)

    Public Property CUSTOMNAME As System.String
        Get
            Return _CUSTOMNAME
        End Get
        Set (value As String)
            _CUSTOMNAME = Value
        End Set
    End Property
    Private _CUSTOMNAME As System.String

    Public Property SITEID As System.Nullable(Of System.Guid)

    Public Property SITEREQUIRED As System.Nullable(Of System.Boolean)

    ''' <summary>
    ''' A public field rather than a property, filled only by SetValues with one element per
    ''' collection row; it stays Nothing when the item has no usable NAMEFORMATFUNCTIONS value.
    ''' </summary>
    Public NAMEFORMATFUNCTIONS As NAMEFORMATFUNCTIONS_DATAITEM()

#End Region

        ''' <summary>
        ''' Overrides the base class property to provide a mapping to the data form that this
        ''' object represents.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As Guid
            Get
                Return ConstituentNameFormatEditForm.SpecId
            End Get
        End Property

        ''' <summary>
        ''' Overrides the base class method to create a <see cref="DataFormItem"/> object
        ''' for submit operations.
        ''' </summary>
        ''' <returns>A <see cref="DataFormItem"/> object.</returns>
        Public Overrides Function ToDataFormItem() As DataFormItem
            Return Me.BuildDataFormItemForSave()
        End Function

        Public Sub New()
            ' The DirectCast gives the bare Nothing the String type, so the base constructor
            ' overload taking a String record ID is chosen; no record ID is set and all properties
            ' start empty.
            MyBase.New(DirectCast(Nothing, String))
        End Sub

        Friend Sub New(reply As DataFormLoadReply, request As DataFormLoadRequest)
            ' request is read before any check, so passing Nothing for it throws a
            ' NullReferenceException; a Nothing reply or reply item only leaves the properties
            ' unset.
            MyBase.New(request.RecordID)

            If (Not reply Is Nothing) Then
                If (Not reply.DataFormItem Is Nothing) Then
                    SetValues(reply.DataFormItem)
                End If
            End If
        End Sub

        Public Sub New(dfi As DataFormItem)
            If dfi Is Nothing = False Then
                SetValues(dfi)
            End If
        End Sub

        Public Sub New(dataFormItemXml As System.String)
            ' The XML goes to the base class's String overload; this class overrides only the
            ' DataFormItem overload, which forwards to SetValues.
            MyBase.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

        ''' <summary>
        ''' dfi must not be Nothing; each field is copied only when its lookup reports success, so
        ''' fields absent from the item keep whatever the properties already held.
        ''' </summary>
        Friend Sub SetValues(dfi As DataFormItem)
            Dim val As Object = Nothing
            Dim dff As DataFormFieldValue = Nothing

            Dim valB As Boolean
            Dim valD As DateTime?
            Dim valG As Guid

            Dim valS As String = Nothing

            ' Resetting the scratch value before every lookup keeps one field from starting with
            ' the previous field's value.
            valG = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("CONSTITUENTID", valG) Then
                Me.CONSTITUENTID = valG
            End If


            valG = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("NAMEFORMATFUNCTIONID", valG) Then
                Me.NAMEFORMATFUNCTIONID = valG
            End If


            valG = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("NAMEFORMATTYPECODEID", valG) Then
                Me.NAMEFORMATTYPECODEID = valG
            End If


            ' A successful lookup that yields False still sets PRIMARYADDRESSEE to False, which
            ' stays distinct from the Nothing left when the field is absent.
            valB = False
            If dfi.TryGetValueForPropertyAssignment("PRIMARYADDRESSEE", valB) Then
                Me.PRIMARYADDRESSEE = valB
            End If


            valB = False
            If dfi.TryGetValueForPropertyAssignment("PRIMARYSALUTATION", valB) Then
                Me.PRIMARYSALUTATION = valB
            End If


            valS = Nothing
            If dfi.TryGetValueForPropertyAssignment("CUSTOMNAME", valS) Then
                Me.CUSTOMNAME = valS
            End If


            valG = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("SITEID", valG) Then
                Me.SITEID = valG
            End If


            valB = False
            If dfi.TryGetValueForPropertyAssignment("SITEREQUIRED", valB) Then
                Me.SITEREQUIRED = valB
            End If


            val = Nothing
            dff = Nothing
            If dfi.TryGetValue("NAMEFORMATFUNCTIONS", dff) Then
                If Not dff Is Nothing Then
                    val = dff.Value
                    If Not val Is Nothing AndAlso val IsNot DBNull.Value Then
                        ' val is typed Object, so Items is resolved by late binding at run time; a
                        ' value without an Items member raises a MissingMemberException here.
                        val = val.Items
                        If Not val Is Nothing Then
                            Dim dataList As New List(Of NAMEFORMATFUNCTIONS_DATAITEM)
                            ' Each element is cast to DataFormItem as the loop runs, so an element
                            ' of another type throws InvalidCastException; a value with three rows
                            ' yields a three-element array in the same row order.
                            For Each dfiDataRow As DataFormItem In val
                                Dim dataItem As New NAMEFORMATFUNCTIONS_DATAITEM()
                                dataItem.SetValues(dfiDataRow)
                                dataList.Add(dataItem)
                            Next
                            val = dataList.ToArray()
                            Me.NAMEFORMATFUNCTIONS = val
                        End If
                    End If
                End If
            End If


        End Sub

        ''' <summary>
        ''' Writes six properties, in this order; CONSTITUENTID, SITEREQUIRED and
        ''' NAMEFORMATFUNCTIONS are filled by loading but are not written here.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As DataFormItem
            Dim dfi As New DataFormItem

            Dim val As Object = Nothing
            ' Assigning to Object boxes the Nullable: one without a value becomes a null
            ' reference, and one with a value becomes the boxed Guid.
            val = Me.NAMEFORMATFUNCTIONID
            dfi.SetValueIfNotNull("NAMEFORMATFUNCTIONID", val)

            val = Me.NAMEFORMATTYPECODEID
            dfi.SetValueIfNotNull("NAMEFORMATTYPECODEID", val)

            val = Me.PRIMARYADDRESSEE
            dfi.SetValueIfNotNull("PRIMARYADDRESSEE", val)

            val = Me.PRIMARYSALUTATION
            dfi.SetValueIfNotNull("PRIMARYSALUTATION", val)

            val = Me.CUSTOMNAME
            dfi.SetValueIfNotNull("CUSTOMNAME", val)

            val = Me.SITEID
            dfi.SetValueIfNotNull("SITEID", val)

            Return dfi
        End Function

    Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As DataFormItem)
        ' Routes the base class's DataFormItem hook to SetValues, so loads through this hook use
        ' the same field mapping as the constructors.
        SetValues(dataFormItem)
    End Sub

#Region " Data Fields "

''' <summary>
''' One row of the NAMEFORMATFUNCTIONS collection, with its own SetValues and
''' BuildDataFormItemForSave that map its four fields the way the outer class maps its own.
''' </summary>
Public NotInheritable Class NAMEFORMATFUNCTIONS_DATAITEM

    Public Property ID As System.Nullable(Of System.Guid)

    Public Property SELECTED As System.String
        Get
            Return _SELECTED
        End Get
        Set (value As String)
            _SELECTED = Value
        End Set
    End Property
    Private _SELECTED As System.String

    Public Property DISPLAY As System.String
        Get
            Return _DISPLAY
        End Get
        Set (value As String)
            _DISPLAY = Value
        End Set
    End Property
    Private _DISPLAY As System.String

    Public Property EXAMPLE As System.String
        Get
            Return _EXAMPLE
        End Get
        Set (value As String)
            _EXAMPLE = Value
        End Set
    End Property
    Private _EXAMPLE As System.String


   
    ''' <summary>
    ''' dfi is one collection row; each field is assigned only on a successful lookup, so a missing
    ''' ID stays Nothing.
    ''' </summary>
    Friend Sub SetValues(dfi As DataFormItem)

        Dim val As Object = Nothing
        Dim dff As DataFormFieldValue = Nothing
        Dim valD As DateTime?
        Dim valG As Guid
        Dim valS As String = Nothing

        valG = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("ID", valG) Then
            Me.ID = valG
        End If


        valS = Nothing
        If dfi.TryGetValueForPropertyAssignment("SELECTED", valS) Then
            Me.SELECTED = valS
        End If


        valS = Nothing
        If dfi.TryGetValueForPropertyAssignment("DISPLAY", valS) Then
            Me.DISPLAY = valS
        End If


        valS = Nothing
        If dfi.TryGetValueForPropertyAssignment("EXAMPLE", valS) Then
            Me.EXAMPLE = valS
        End If
    End Sub

    ''' <summary>
    ''' Builds a fresh item holding the row's four fields, in the same order SetValues reads them.
    ''' </summary>
    Friend Function BuildDataFormItemForSave() As DataFormItem
        Dim dfi As New DataFormItem
        Dim val As Object = Nothing
        val = Me.ID
        dfi.SetValueIfNotNull("ID", val)

        val = Me.SELECTED
        dfi.SetValueIfNotNull("SELECTED", val)

        val = Me.DISPLAY
        dfi.SetValueIfNotNull("DISPLAY", val)

        val = Me.EXAMPLE
        dfi.SetValueIfNotNull("EXAMPLE", val)


        Return dfi
    End Function

End Class

#End Region

    End Class
End Namespace
