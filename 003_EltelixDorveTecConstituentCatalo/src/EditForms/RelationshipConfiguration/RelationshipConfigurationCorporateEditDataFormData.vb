' Holds the editable values of a corporate relationship configuration form and converts them to
' and from a DataFormItem field bag. Loading runs through SetValues, reached from the constructors
' or from the SetValuesFromDataFormItem override, which reads each named field and assigns only
' the fields it finds. Saving runs through ToDataFormItem, which calls BuildDataFormItemForSave to
' write each property back under the same field name. The two array fields hold rows of nested
' item classes, and each row converts its own single field the same way, so the outer methods only
' loop and delegate. Every scalar is nullable, so a value that was never loaded stays distinct
' from a stored default.
Option Explicit On

Imports System.Collections.Generic
Imports System.Linq
Imports Eltelix.DorveTec.WebAPI
Imports Microsoft.VisualBasic.CompilerServices
Imports System.Diagnostics
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.RelationshipConfiguration
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class RelationshipConfigurationCorporateEditDataFormData
        Inherits Eltelix.DorveTec.WebAPI.EditFormData

        ''' <summary>
        ''' These backing fields stay Nothing until SetValues finds the matching field or a caller
        ''' sets the property. A Nullable with no value boxes to a null reference, so at save time
        ''' Nothing is what reaches SetValueIfNotNull for it.
        ''' </summary>
        Private _PARENTORGID As Nullable(Of Guid)
        Private _SUBSIDIARYORGID As Nullable(Of Guid)
        Private _PARENTOFPARENTCHECK As Nullable(Of Boolean)
        Private _PARENTOFPARENTORGID As Nullable(Of Guid)
        Private _PARENTOFPARENTSUBSIDIARYORGID As Nullable(Of Guid)
        Private _TOPPARENTCHECK As Nullable(Of Boolean)
        Private _TOPPARENTORGID As Nullable(Of Guid)
        Private _TOPSUBSIDIARYORGID As Nullable(Of Guid)
        ''' <summary>
        ''' These are public array fields rather than properties. SetValues replaces the whole array
        ''' when the list field is present, and leaves it as it was (Nothing on a new instance) when
        ''' the field is missing, null or DBNull.
        ''' </summary>
        Public CORPORATEPEERS As RelationshipConfigurationCorporateEditDataFormData.CORPORATEPEERS_DATAITEM()
        Public EMPLOYEERELATIONSHIPS As RelationshipConfigurationCorporateEditDataFormData.EMPLOYEERELATIONSHIPS_DATAITEM()
        Private _SETENDDATE As Nullable(Of Boolean)

        ''' <summary>
        ''' Starts with no record ID, and every property stays Nothing until it is assigned.
        ''' </summary>
        Public Sub New()

            MyBase.New(Nothing)
        End Sub

        ''' <summary>
        ''' The record ID is read from request before reply is checked, so request must not be
        ''' Nothing. A missing reply, or a reply without an item, leaves all properties Nothing
        ''' instead of failing.
        ''' </summary>
        Friend Sub New(reply As ServiceProxy.DataFormLoadReply, request As ServiceProxy.DataFormLoadRequest)

            MyBase.New(request.RecordID)
            If Not ((reply Is Nothing) OrElse (reply.DataFormItem Is Nothing)) Then Me.SetValues(reply.DataFormItem)
        End Sub

        ''' <summary>
        ''' A Nothing item leaves every property Nothing instead of raising an error.
        ''' </summary>
        Public Sub New(dfi As DataFormItem)

            If Not (dfi Is Nothing) Then Me.SetValues(dfi)
        End Sub

        ''' <summary>
        ''' Passes the raw item XML to the base class's string overload of
        ''' SetValuesFromDataFormItem.
        ''' </summary>
        Public Sub New(dataFormItemXml As String)

            MyBase.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

        Public Property PARENTORGID As Nullable(Of Guid)
            Get
                Return _PARENTORGID
            End Get
            Set(value As Nullable(Of Guid))
                _PARENTORGID = value
            End Set
        End Property

        Public Property SUBSIDIARYORGID As Nullable(Of Guid)
            Get
                Return _SUBSIDIARYORGID
            End Get
            Set(value As Nullable(Of Guid))
                _SUBSIDIARYORGID = value
            End Set
        End Property

        Public Property PARENTOFPARENTCHECK As Nullable(Of Boolean)
            Get
                Return _PARENTOFPARENTCHECK
            End Get
            Set(value As Nullable(Of Boolean))
                _PARENTOFPARENTCHECK = value
            End Set
        End Property

        Public Property PARENTOFPARENTORGID As Nullable(Of Guid)
            Get
                Return _PARENTOFPARENTORGID
            End Get
            Set(value As Nullable(Of Guid))
                _PARENTOFPARENTORGID = value
            End Set
        End Property

        Public Property PARENTOFPARENTSUBSIDIARYORGID As Nullable(Of Guid)
            Get
                Return _PARENTOFPARENTSUBSIDIARYORGID
            End Get
            Set(value As Nullable(Of Guid))
                _PARENTOFPARENTSUBSIDIARYORGID = value
            End Set
        End Property

        Public Property TOPPARENTCHECK As Nullable(Of Boolean)
            Get
                Return _TOPPARENTCHECK
            End Get
            Set(value As Nullable(Of Boolean))
                _TOPPARENTCHECK = value
            End Set
        End Property

        Public Property TOPPARENTORGID As Nullable(Of Guid)
            Get
                Return _TOPPARENTORGID
            End Get
            Set(value As Nullable(Of Guid))
                _TOPPARENTORGID = value
            End Set
        End Property

        Public Property TOPSUBSIDIARYORGID As Nullable(Of Guid)
            Get
                Return _TOPSUBSIDIARYORGID
            End Get
            Set(value As Nullable(Of Guid))
                _TOPSUBSIDIARYORGID = value
            End Set
        End Property

        Public Property SETENDDATE As Nullable(Of Boolean)
            Get
                Return _SETENDDATE
            End Get
            Set(value As Nullable(Of Boolean))
                _SETENDDATE = value
            End Set
        End Property

        ''' <summary>
        ''' Reports the spec ID exposed by RelationshipConfigurationCorporateEditDataForm as this
        ''' data's form instance ID.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID As Guid
            Get
                Return RelationshipConfigurationCorporateEditDataForm.SpecId
            End Get
        End Property

        ''' <summary>
        ''' Each save builds a fresh DataFormItem from the current property values; nothing is
        ''' cached between calls.
        ''' </summary>
        Public Overrides Function ToDataFormItem() As DataFormItem

            Return Me.BuildDataFormItemForSave
        End Function

        ''' <summary>
        ''' Copies fields from dfi into the properties by name, and dfi must not be Nothing because
        ''' its methods are called directly. A property is assigned only when its lookup succeeds,
        ''' so any field absent from dfi keeps its previous value instead of being cleared, and a
        ''' partial item can update an existing instance.
        ''' </summary>
        Friend Sub SetValues(dfi As DataFormItem)

            Dim dataFormFieldType As Byte
            Dim dataFormFieldValue As DataFormFieldValue
            Dim dataFormItemListValue As Object
            Dim dataFormFieldBooleanValue As Boolean
            Dim dataFormFieldGuidValue As Guid

            dataFormItemListValue = Nothing
            dataFormFieldValue = Nothing
            ' Each scratch variable is reset to its type's default before every lookup, so the
            ' value handed in never carries over from the field read before it.
            dataFormFieldGuidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("PARENTORGID", dataFormFieldGuidValue) Then
                ' The Guid is widened to Nullable(Of Guid), so a successful lookup always leaves
                ' the property with a value, even when that value is Guid.Empty.
                Me.PARENTORGID = dataFormFieldGuidValue
            End If
            dataFormFieldGuidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("SUBSIDIARYORGID", dataFormFieldGuidValue) Then
                Me.SUBSIDIARYORGID = dataFormFieldGuidValue
            End If
            ' Same pattern for a Boolean field. A found False is stored as False, which differs
            ' from an absent field, which leaves the property untouched.
            dataFormFieldBooleanValue = False
            If dfi.TryGetValueForPropertyAssignment("PARENTOFPARENTCHECK", dataFormFieldBooleanValue) Then
                Me.PARENTOFPARENTCHECK = dataFormFieldBooleanValue
            End If
            dataFormFieldGuidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("PARENTOFPARENTORGID", dataFormFieldGuidValue) Then
                Me.PARENTOFPARENTORGID = dataFormFieldGuidValue
            End If
            dataFormFieldGuidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("PARENTOFPARENTSUBSIDIARYORGID", dataFormFieldGuidValue) Then
                Me.PARENTOFPARENTSUBSIDIARYORGID = dataFormFieldGuidValue
            End If
            dataFormFieldBooleanValue = False
            If dfi.TryGetValueForPropertyAssignment("TOPPARENTCHECK", dataFormFieldBooleanValue) Then
                Me.TOPPARENTCHECK = dataFormFieldBooleanValue
            End If
            dataFormFieldGuidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("TOPPARENTORGID", dataFormFieldGuidValue) Then
                Me.TOPPARENTORGID = dataFormFieldGuidValue
            End If
            dataFormFieldGuidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("TOPSUBSIDIARYORGID", dataFormFieldGuidValue) Then
                Me.TOPSUBSIDIARYORGID = dataFormFieldGuidValue
            End If
            dataFormItemListValue = Nothing
            dataFormFieldValue = Nothing
            ' The list is unwrapped in steps: the field value, then its Value, then that object's
            ' Items. Any Nothing or DBNull along the way stops the copy and keeps CORPORATEPEERS
            ' as it was.
            If dfi.TryGetValue("CORPORATEPEERS", dataFormFieldValue) Then
                If Not dataFormFieldValue Is Nothing Then
                    dataFormItemListValue = dataFormFieldValue.Value
                    If Not (dataFormItemListValue Is Nothing OrElse dataFormItemListValue Is DBNull.Value) Then
                        ' Items is looked up at run time on an Object, which compiles only because
                        ' this file leaves Option Strict off. A Value without an Items member
                        ' raises MissingMemberException here.
                        dataFormItemListValue = dataFormItemListValue.Items
                        If Not dataFormItemListValue Is Nothing Then
                            Dim list As New List(Of RelationshipConfigurationCorporateEditDataFormData.CORPORATEPEERS_DATAITEM)
                            ' Each element must convert to DataFormItem or the loop fails. An
                            ' empty Items yields a zero-length array, not Nothing.
                            For Each itemDataFormItem As DataFormItem In CType(dataFormItemListValue, System.Collections.IEnumerable)
                                Dim item As New RelationshipConfigurationCorporateEditDataFormData.CORPORATEPEERS_DATAITEM
                                item.SetValues(itemDataFormItem)
                                list.Add(item)
                            Next
                            dataFormItemListValue = list.ToArray()
                            ' The new array replaces the old one outright, so rows loaded earlier
                            ' are dropped. For example, three incoming items give a three-element
                            ' array whatever CORPORATEPEERS held before.
                            Me.CORPORATEPEERS = CType(dataFormItemListValue, RelationshipConfigurationCorporateEditDataFormData.CORPORATEPEERS_DATAITEM())
                        End If
                    End If
                End If
            End If
            dataFormItemListValue = Nothing
            dataFormFieldValue = Nothing
            ' Mirrors the CORPORATEPEERS block for the employee relationship list, with the same
            ' rule that Nothing or DBNull stops the copy.
            If dfi.TryGetValue("EMPLOYEERELATIONSHIPS", dataFormFieldValue) Then
                If Not dataFormFieldValue Is Nothing Then
                    dataFormItemListValue = dataFormFieldValue.Value
                    If Not (dataFormItemListValue Is Nothing OrElse dataFormItemListValue Is DBNull.Value) Then
                        dataFormItemListValue = dataFormItemListValue.Items
                        If Not dataFormItemListValue Is Nothing Then
                            Dim list As New List(Of RelationshipConfigurationCorporateEditDataFormData.EMPLOYEERELATIONSHIPS_DATAITEM)
                            For Each itemDataFormItem As DataFormItem In CType(dataFormItemListValue, System.Collections.IEnumerable)
                                Dim item As New RelationshipConfigurationCorporateEditDataFormData.EMPLOYEERELATIONSHIPS_DATAITEM
                                item.SetValues(itemDataFormItem)
                                list.Add(item)
                            Next
                            dataFormItemListValue = list.ToArray()
                            Me.EMPLOYEERELATIONSHIPS = CType(dataFormItemListValue, RelationshipConfigurationCorporateEditDataFormData.EMPLOYEERELATIONSHIPS_DATAITEM())
                        End If
                    End If
                End If
            End If
            dataFormFieldBooleanValue = False
            If dfi.TryGetValueForPropertyAssignment("SETENDDATE", dataFormFieldBooleanValue) Then
                Me.SETENDDATE = dataFormFieldBooleanValue
            End If
        End Sub

        '''<summary>Build complete DataFormItem for use in data form save.</summary>
        Private Function BuildDataFormItemForSave() As DataFormItem

            Dim dataFormItemListValue As Object
            Dim dfiForSave As DataFormItem
            Dim dfiList As List(Of DataFormItem)
            Dim itemForSave As RelationshipConfigurationCorporateEditDataFormData.CORPORATEPEERS_DATAITEM
            Dim dfiList_1 As List(Of DataFormItem)
            Dim itemForSave_1 As RelationshipConfigurationCorporateEditDataFormData.EMPLOYEERELATIONSHIPS_DATAITEM
            Dim dfiForSave_2 As DataFormItem
            Dim dfi As New DataFormItem
            Dim value As Object

            ' The field names written here match the ones SetValues reads, so an item built here
            ' loads back into the same properties. Keep both lists in step when a field is added.
            value = Nothing
            value = Me.PARENTORGID
            dfi.SetValueIfNotNull("PARENTORGID", value)
            value = Me.SUBSIDIARYORGID
            dfi.SetValueIfNotNull("SUBSIDIARYORGID", value)
            value = Me.PARENTOFPARENTCHECK
            dfi.SetValueIfNotNull("PARENTOFPARENTCHECK", value)
            value = Me.PARENTOFPARENTORGID
            dfi.SetValueIfNotNull("PARENTOFPARENTORGID", value)
            value = Me.PARENTOFPARENTSUBSIDIARYORGID
            dfi.SetValueIfNotNull("PARENTOFPARENTSUBSIDIARYORGID", value)
            value = Me.TOPPARENTCHECK
            dfi.SetValueIfNotNull("TOPPARENTCHECK", value)
            value = Me.TOPPARENTORGID
            dfi.SetValueIfNotNull("TOPPARENTORGID", value)
            value = Me.TOPSUBSIDIARYORGID
            dfi.SetValueIfNotNull("TOPSUBSIDIARYORGID", value)
            ' The typed array becomes an array of child DataFormItem objects, one per row in the
            ' same order, while a Nothing array passes through as Nothing. A Nothing row in the
            ' array makes the call on it throw.
            dataFormItemListValue = Me.CORPORATEPEERS
            If Not (dataFormItemListValue Is Nothing OrElse dataFormItemListValue Is DBNull.Value) Then
                dfiList = New List(Of DataFormItem)
                For Each itemForSave In CType(dataFormItemListValue, System.Collections.IEnumerable)
                    dfiForSave = itemForSave.BuildDataFormItemForSave
                    dfiList.Add(dfiForSave)
                Next
                dataFormItemListValue = dfiList.ToArray()
            End If
            ' This runs whether or not the list was converted, so an unset list reaches
            ' SetValueIfNotNull as Nothing.
            dfi.SetValueIfNotNull("CORPORATEPEERS", dataFormItemListValue)
            ' Same conversion for the employee relationship rows.
            dataFormItemListValue = Me.EMPLOYEERELATIONSHIPS
            If Not (dataFormItemListValue Is Nothing OrElse dataFormItemListValue Is DBNull.Value) Then
                dfiList_1 = New List(Of DataFormItem)
                For Each itemForSave_1 In CType(dataFormItemListValue, System.Collections.IEnumerable)
                    dfiForSave_2 = itemForSave_1.BuildDataFormItemForSave
                    dfiList_1.Add(dfiForSave_2)
                Next
                dataFormItemListValue = dfiList_1.ToArray()
            End If
            dfi.SetValueIfNotNull("EMPLOYEERELATIONSHIPS", dataFormItemListValue)
            value = Me.SETENDDATE
            dfi.SetValueIfNotNull("SETENDDATE", value)
            Return dfi
        End Function

        ''' <summary>
        ''' This is the base class's item-based entry point, and it routes to the same SetValues the
        ''' constructors use.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As DataFormItem)

            Me.SetValues(dataFormItem)
        End Sub

        ''' <summary>
        ''' Represents one row of the corporate peers list. The outer class creates it during
        ''' SetValues and asks it for its DataFormItem during save.
        ''' </summary>
        Public NotInheritable Class CORPORATEPEERS_DATAITEM

            Private _RELATIONSHIPTYPES As Nullable(Of Guid)

            <DebuggerNonUserCode()> _
            Public Sub New()

                MyBase.New()
            End Sub

            Public Property RELATIONSHIPTYPES As Nullable(Of Guid)
                Get
                    Return _RELATIONSHIPTYPES
                End Get
                Set(value As Nullable(Of Guid))
                    _RELATIONSHIPTYPES = value
                End Set
            End Property

            ''' <summary>
            ''' Reads RELATIONSHIPTYPES from the row's own item. A missing field leaves the property
            ''' Nothing on a fresh row.
            ''' </summary>
            Friend Sub SetValues(dfi As DataFormItem)

                Dim dataFormFieldType As Byte
                Dim dataFormFieldValue As DataFormFieldValue
                Dim dataFormItemListValue As Object
                Dim dataFormFieldBooleanValue As Boolean
                Dim dataFormFieldGuidValue As Guid

                dataFormItemListValue = Nothing
                dataFormFieldValue = Nothing
                dataFormFieldGuidValue = Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPTYPES", dataFormFieldGuidValue) Then
                    Me.RELATIONSHIPTYPES = dataFormFieldGuidValue
                End If
            End Sub

            '''<summary>Build complete DataFormItem for use in data form save.</summary>
            Friend Function BuildDataFormItemForSave() As DataFormItem

                ' Produces one child item per row. An unset RELATIONSHIPTYPES boxes to Nothing and
                ' is handed to SetValueIfNotNull that way.
                Dim dfi As New DataFormItem
                Dim value As Object

                value = Nothing
                value = Me.RELATIONSHIPTYPES
                dfi.SetValueIfNotNull("RELATIONSHIPTYPES", value)
                Return dfi
            End Function
        End Class

        ''' <summary>
        ''' Row type for the employee relationships list, built and converted the same way as
        ''' CORPORATEPEERS_DATAITEM.
        ''' </summary>
        Public NotInheritable Class EMPLOYEERELATIONSHIPS_DATAITEM

            Private _RELATIONSHIPTYPES As Nullable(Of Guid)

            <DebuggerNonUserCode()> _
            Public Sub New()

                MyBase.New()
            End Sub

            Public Property RELATIONSHIPTYPES As Nullable(Of Guid)
                Get
                    Return _RELATIONSHIPTYPES
                End Get
                Set(value As Nullable(Of Guid))
                    _RELATIONSHIPTYPES = value
                End Set
            End Property

            Friend Sub SetValues(dfi As DataFormItem)

                Dim dataFormFieldType As Byte
                Dim dataFormFieldValue As DataFormFieldValue
                Dim dataFormItemListValue As Object
                Dim dataFormFieldBooleanValue As Boolean
                Dim dataFormFieldGuidValue As Guid

                dataFormItemListValue = Nothing
                dataFormFieldValue = Nothing
                dataFormFieldGuidValue = Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("RELATIONSHIPTYPES", dataFormFieldGuidValue) Then
                    Me.RELATIONSHIPTYPES = dataFormFieldGuidValue
                End If
            End Sub

            '''<summary>Build complete DataFormItem for use in data form save.</summary>
            Friend Function BuildDataFormItemForSave() As DataFormItem

                Dim dfi As New DataFormItem
                Dim value As Object

                value = Nothing
                value = Me.RELATIONSHIPTYPES
                dfi.SetValueIfNotNull("RELATIONSHIPTYPES", value)
                Return dfi
            End Function
        End Class
    End Class
End Namespace
