' Carries the queue process add form's values between typed members and a DataFormItem: a name, a
' description, an ordered list of steps, a site ID and a site-required flag. Loading runs through
' SetValues, which reads the scalar fields by key. It also turns the STEPS collection of nested
' DataFormItems into STEPS_DATAITEM objects, and each of those fills itself with its own
' SetValues. Saving runs the other way: BuildDataFormItemForSave asks every step for its own
' DataFormItem and stores the resulting array under the same STEPS key. DataFormInstanceID ties
' the data to QueueProcessAddForm.SpecId.
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports System

Namespace AddForms.Queue
<GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
Public NotInheritable Class QueueProcessAddFormData
	Inherits AddFormData
#Region "Properties"
    Public Property NAME As String
    Public Property DESCRIPTION As String
    ''' <summary>
    ''' A public field rather than a property. SetValues replaces it as a whole whenever the item
    ''' carries a usable step list.
    ''' </summary>
    Public STEPS As STEPS_DATAITEM()
    Public Property SITEID As Nullable(Of Guid)
    ''' <summary>
    ''' Nullable, so an absent flag stays Nothing instead of becoming False.
    ''' </summary>
    Public Property SITEREQUIRED As Nullable(Of Boolean)
#End Region


#Region "Constructors"

	Public Sub New()
		MyBase.New
	End Sub

    Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
        MyBase.New()
        If (Not reply Is Nothing AndAlso Not reply.DataFormItem Is Nothing) Then
            Me.SetValues(reply.DataFormItem)
        End If
	End Sub

	Public Sub New(ByVal dfi As DataFormItem)
		MyBase.New
		Me.SetValues(dfi)
	End Sub

	Public Sub New(ByVal dataFormItemXml As String)
		MyBase.New
		MyBase.SetValuesFromDataFormItem(dataFormItemXml)
	End Sub

#End Region

    Public Overrides ReadOnly Property DataFormInstanceID As System.Guid
        Get
            Return AddForms.Queue.QueueProcessAddForm.SpecId
        End Get
    End Property

	Public Overrides Function ToDataFormItem() As DataFormItem
		Return Me.BuildDataFormItemForSave
	End Function

    Friend Sub SetValues(ByVal dfi As DataFormItem)
        If (dfi Is Nothing) Then
            Return
        End If
        Dim item As Object = Nothing
        Dim dataFormFieldValue As DataFormFieldValue = Nothing
        Dim guid As Guid
        Dim str As String = Nothing
        Dim flag As Boolean
        item = Nothing
        dataFormFieldValue = Nothing
        str = Nothing
        str = Nothing
        If dfi.TryGetValueForPropertyAssignment("NAME", str) Then ' setting NAME
            Me.NAME = str
        End If
        str = Nothing
        If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", str) Then 'setting DESCRIPTION
            Me.DESCRIPTION = str
        End If

        'Handle Array properties (NOTE: OView in subform grid datalst)
        item = Nothing
        dataFormFieldValue = Nothing
        ' The step list is read as a raw field value, not through
        ' TryGetValueForPropertyAssignment. A missing field, a Nothing value or DBNull skips the
        ' whole block and leaves STEPS unchanged.
        If dfi.TryGetValue("STEPS", dataFormFieldValue) Then
            If Not (dataFormFieldValue Is Nothing) Then
                item = dataFormFieldValue.Value
                If (Not item Is Nothing) AndAlso Not item Is DBNull.Value Then
                    ' Items is resolved by late binding on the Object, so the value must expose an
                    ' Items member at run time or this line throws.
                    item = item.Items
                    If (Not item Is Nothing) Then
                        Dim dataItems As List(Of STEPS_DATAITEM) = New List(Of STEPS_DATAITEM)
                        Dim dataItem As DataFormItem
                        ' The loop variable's type converts each element to DataFormItem, and each
                        ' is wrapped in a new STEPS_DATAITEM in the same order. For example, three
                        ' nested items give a three-element STEPS array with the first item at
                        ' index 0. An empty Items collection gives an empty array, not Nothing.
                        For Each dataItem In CType(item, IEnumerable)
                            Dim ddi As STEPS_DATAITEM = New STEPS_DATAITEM
                            ddi.SetValues(dataItem)
                            dataItems.Add(ddi)
                        Next
                        item = dataItems.ToArray
                        Me.STEPS = CType(item, STEPS_DATAITEM())
                    End If
                End If
            End If
        End If

        ' SITEID is set only when the lookup succeeds, so an absent field keeps SITEID at its
        ' earlier value.
        guid = Guid.Empty
        If dfi.TryGetValueForPropertyAssignment("SITEID", guid) Then
            Me.SITEID = guid
        End If
        flag = False 'NOTE: returns false if not set
        If dfi.TryGetValueForPropertyAssignment("SITEREQUIRED", flag) Then
            Me.SITEREQUIRED = flag
        End If

    End Sub


    Private Function BuildDataFormItemForSave() As DataFormItem
        Dim item As New DataFormItem
        Dim obj2 As Object = Nothing
        obj2 = Me.NAME
        item.SetValueIfNotNull("NAME", obj2)
        obj2 = Me.DESCRIPTION
        item.SetValueIfNotNull("DESCRIPTION", obj2)

        'Handle Array properties (NOTE: OView in subform grid datalst)
        obj2 = Me.STEPS
        ' When STEPS is Nothing, obj2 stays Nothing and is passed on as it is under the STEPS key.
        ' Otherwise each step is converted, and the array of DataFormItems takes the place of the
        ' typed array.
        If (Not obj2 Is Nothing) AndAlso Not obj2 Is DBNull.Value Then
            Dim dataItems As List(Of DataFormItem) = New List(Of DataFormItem)
            For Each dataItem As STEPS_DATAITEM In CType(obj2, IEnumerable)
                    ' Every element must be non-null, because a Nothing entry in STEPS raises a
                    ' NullReferenceException on this call.
                    Dim dfi As DataFormItem = dataItem.BuildDataFormItemForSave
                    dataItems.Add(dfi)
            Next
            obj2 = dataItems.ToArray
        End If
        item.SetValueIfNotNull("STEPS", obj2)

        obj2 = Me.SITEID
        item.SetValueIfNotNull("SITEID", obj2)
        obj2 = Me.SITEREQUIRED
        item.SetValueIfNotNull("SITEREQUIRED", obj2)

        Return item
    End Function

    Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
        Me.SetValues(dataFormItem)
    End Sub

	'items in datalist grid
    Public NotInheritable Class STEPS_DATAITEM
#Region "Properties"
        Public Property BUSINESSPROCESSID As Nullable(Of Guid)
        Public Property PARAMETERSETID As Nullable(Of Guid)
        Public Property CONTINUEONFAILURE As Nullable(Of Boolean)
        Public Property SEQUENCE As Nullable(Of Integer)
#End Region

        ''' <summary>
        ''' Expects a non-null item; the parent calls it only with elements taken from the STEPS
        ''' collection. Each field that is found overwrites its property, and missing fields leave
        ''' their property alone.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As DataFormItem)

            Dim item As Object = Nothing
            Dim dataFormFieldValue As DataFormFieldValue = Nothing
            Dim guid As Guid = Guid.Empty
            Dim flag As Boolean = False

            If dfi.TryGetValueForPropertyAssignment("BUSINESSPROCESSID", guid) Then 'setting BUSINESSPROCESSID
                Me.BUSINESSPROCESSID = guid
            End If
            guid = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("PARAMETERSETID", guid) Then ' setting PARAMETERSETID
                Me.PARAMETERSETID = guid
            End If

            flag = False 'NOTE: returns false if not set
            If dfi.TryGetValueForPropertyAssignment("CONTINUEONFAILURE", flag) Then ' setting CONTINUEONFAILURE
                Me.CONTINUEONFAILURE = flag
            End If

            item = Nothing
            dataFormFieldValue = Nothing

            ' SEQUENCE may arrive as text or as a number. A string goes through
            ' DataListUtility.DataListStringValueToInt, and any other non-null value is cast
            ' straight to Nullable(Of Integer). For instance, the text "3" takes the first branch
            ' and a boxed Integer 3 takes the second. Nothing or DBNull leaves SEQUENCE unchanged.
            If dfi.TryGetValue("SEQUENCE", dataFormFieldValue) Then ' setting SEQUENCE
                If Not (dataFormFieldValue Is Nothing) Then
                    item = dataFormFieldValue.Value
                    If (Not item Is Nothing) AndAlso Not item Is DBNull.Value Then
                        If TypeOf item Is String Then
							Me.SEQUENCE = DataListUtility.DataListStringValueToInt(CStr(item))
                        Else
                            Me.SEQUENCE = CType(item, Nullable(Of Integer))
                        End If
                    End If
                End If
            End If

        End Sub

        ''' <summary>
        ''' Friend so the parent's BuildDataFormItemForSave can call it. Each nullable property is
        ''' boxed, so an unset one reaches SetValueIfNotNull as Nothing.
        ''' </summary>
        Friend Function BuildDataFormItemForSave() As DataFormItem
            Dim item As New DataFormItem
            Dim obj2 As Object = Nothing

            obj2 = Me.BUSINESSPROCESSID
            item.SetValueIfNotNull("BUSINESSPROCESSID", obj2)
            obj2 = Me.PARAMETERSETID
            item.SetValueIfNotNull("PARAMETERSETID", obj2)
            obj2 = Me.CONTINUEONFAILURE
            item.SetValueIfNotNull("CONTINUEONFAILURE", obj2)
            obj2 = Me.SEQUENCE
            item.SetValueIfNotNull("SEQUENCE", obj2)
            Return item
        End Function
	End Class

End Class
End Namespace
