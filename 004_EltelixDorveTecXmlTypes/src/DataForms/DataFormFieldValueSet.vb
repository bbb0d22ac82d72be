' Keeps data form field values in a collection that can be reached both by position and by ID. IDs
' compare without regard to case through the KeyedCollection base and GetKeyForItem. Callers add
' values either as ready-made DataFormFieldValue objects or as an ID and value pair, and SetValue
' either updates an existing field in place or appends a new one. The typed TryGetValue overloads
' all go through the DataFormFieldValue overload. They succeed only when the stored value is
' non-null and boxed as exactly the requested type, and otherwise leave the ByRef argument as the
' caller passed it. CopyTo fills another set with each field's Clone result.
Option Strict On
Option Explicit On
Option Infer Off

Imports System.Xml.Serialization ' For XmlSerializer.
Imports System.Collections.ObjectModel ' For KeyedCollection(Of TKey, TItem).

Namespace DataForms
    ''' <summary>
    ''' Represents a set of named data form field values. Inherits KeyedCollection(Of String, Eltelix.DorveTec.XmlTypes.DataFormFieldValue).
    ''' </summary>
    ''' <remarks>
    ''' The comparer used by this collection is not case-sensitive.
    ''' </remarks>
    ''' <seealso cref="Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue"/>
    <Serializable(), _
    XmlRoot(ElementName:="DataFormFieldValueSet", Namespace:="bb_dorvetec_dataforms"), _
    XmlType(Namespace:="bb_dorvetec_dataforms")> _
    Public NotInheritable Class DataFormFieldValueSet
            Inherits System.Collections.ObjectModel.KeyedCollection(Of String, DataFormFieldValue)

        ''' <summary>
        ''' Creates a new instance of the "DataFormFieldValueSet" object.
        ''' </summary>
        Public Sub New()
            ' Passing OrdinalIgnoreCase to the base makes Contains, the ID indexer and duplicate
            ' detection treat "Name" and "NAME" as the same key, using ordinal rather than culture
            ' rules.
            MyBase.New(StringComparer.OrdinalIgnoreCase)
        End Sub

        ''' <summary>
        ''' When overridden in a derived class, extracts the key from the specified element.
        ''' </summary>
        ''' <param name="item">The element to extract the key from.</param>
        ''' <returns>The key for the specified element.</returns>
        Protected Overrides Function GetKeyForItem(ByVal item As DataFormFieldValue) As String
            ' The field's ID is the lookup key, so adding an ID that is already present in any
            ' letter case throws ArgumentException from the base collection. Changing a field's ID
            ' after it is added does not move it to a new key.
            Return item.ID
        End Function

        ''' <summary>
        ''' Copies a Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValueSet to the target Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValueSet. The target is cleared before any of the source field values are copied.
        ''' </summary>
        ''' <param name="fieldValueSet">The new Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValueSet object.</param>
        Public Sub CopyTo(ByVal fieldValueSet As DataFormFieldValueSet)
            ' The target is emptied first, so its earlier contents are lost even when this set is
            ' empty. Passing this set to itself clears it before Me.Count is read, so nothing is
            ' copied.
            fieldValueSet.Clear()

            For i As Integer = 0 To Me.Count - 1
                ' Each field is added as its Clone result in the same order, so the target ends
                ' with the same IDs at the same positions.
                fieldValueSet.Add(Me(i).Clone())
            Next
        End Sub

        Public Overloads Sub Add(ByVal id$, ByVal value As Object)
            ' Delegates with an empty translation, so the new field's ValueTranslation is
            ' String.Empty.
            Add(id, value, String.Empty)
        End Sub

        Public Overloads Sub Add(ByVal id$, ByVal value As Object, ByVal valueTranslation$)
            ' Builds the field from the ID and value, then adds it through the base Add, which
            ' throws if the ID is already in the set.
            Dim field As New DataFormFieldValue(id, value)
            field.ValueTranslation = valueTranslation
            Add(field)
        End Sub

        Public Overloads Sub AddRange(ByVal items As IList(Of DataFormFieldValue))
            ' Items are added one at a time. If one has a duplicate ID, the exception stops the
            ' loop and the items before it stay in the set.
            For Each item As DataFormFieldValue In items
                Me.Add(item)
            Next
        End Sub

        Public Function TryGetValue(ByVal id$, ByRef value As DataFormFieldValue) As Boolean
            ' Contains and the indexer use the case-insensitive key, so id "abc" finds a field
            ' stored as "ABC". On a miss, value keeps whatever the caller passed in.
            If Me.Contains(id) Then
                value = Me(id)
                Return True
            End If

            Return False
        End Function

        Public Function TryGetValue(ByVal id As String, ByRef value As String) As Boolean
            Dim field As New DataFormFieldValue
            ' The stored value must be boxed as exactly String. A field holding another type, or
            ' Nothing, makes this return False and leaves value unchanged.
            If TryGetValue(id, field) AndAlso _
                Not field.Value Is Nothing AndAlso _
                TypeOf (field.Value) Is String Then

                value = DirectCast(field.Value, String)
                Return True
            End If
            Return False
        End Function

        Public Function TryGetValue(ByVal id As String, ByRef value As Guid) As Boolean
            Dim field As New DataFormFieldValue
            If TryGetValue(id, field) AndAlso _
                Not field.Value Is Nothing AndAlso _
                TypeOf (field.Value) Is Guid Then

                value = DirectCast(field.Value, Guid)
                Return True
            End If
            Return False
        End Function

        Public Function TryGetValue(ByVal id As String, ByRef value As Boolean) As Boolean
            Dim field As New DataFormFieldValue
            If TryGetValue(id, field) AndAlso _
                Not field.Value Is Nothing AndAlso _
                TypeOf (field.Value) Is Boolean Then

                value = DirectCast(field.Value, Boolean)
                Return True
            End If
            Return False
        End Function

        Public Function TryGetValue(ByVal id As String, ByRef value As TimeSpanValue) As Boolean
            Dim field As New DataFormFieldValue
            If TryGetValue(id, field) AndAlso _
                Not field.Value Is Nothing AndAlso _
                TypeOf (field.Value) Is TimeSpanValue Then

                value = DirectCast(field.Value, TimeSpanValue)
                Return True
            End If
            Return False
        End Function

        Public Function TryGetValue(ByVal id As String, ByRef value As DateTimeOffsetValue) As Boolean
            Dim field As New DataFormFieldValue
            If TryGetValue(id, field) AndAlso _
                Not field.Value Is Nothing AndAlso _
                TypeOf (field.Value) Is DateTimeOffsetValue Then

                value = DirectCast(field.Value, DateTimeOffsetValue)
                Return True
            End If
            Return False
        End Function

        Public Sub SetValue(ByVal id$, ByVal value As Object)
            ' Scans with the same ordinal case-insensitive comparison as the key and skips Nothing
            ' entries. It changes Value on the first match in place, which keeps that field's
            ' ValueTranslation and position.
            For Each item As DataFormFieldValue In Me
                If Not item Is Nothing AndAlso _
                    String.Equals(id, item.ID, StringComparison.OrdinalIgnoreCase) Then

                    item.Value = value
                    Return
                End If
            Next

            ' With no match, a new field with an empty translation is appended at the end of the
            ' set.
            Add(id, value)
        End Sub

        Public Function TryGetValue(ByVal id$, ByRef dateValue As DateTime) As Boolean
            Dim field As DataFormFieldValue = Nothing
            If TryGetValue(id, field) AndAlso field IsNot Nothing AndAlso field.Value IsNot Nothing AndAlso TypeOf (field.Value) Is Date Then
                dateValue = DirectCast(field.Value, Date)
                Return True
            End If
            Return False
        End Function

        Public Function TryGetValue(ByVal id$, ByRef intValue As Integer) As Boolean
            Dim field As DataFormFieldValue = Nothing
            ' TypeOf needs the exact boxed type. A field whose Value is a boxed Long 5 makes this
            ' return False rather than giving Integer 5.
            If TryGetValue(id, field) AndAlso field IsNot Nothing AndAlso field.Value IsNot Nothing AndAlso TypeOf (field.Value) Is Integer Then
                intValue = DirectCast(field.Value, Integer)
                Return True
            End If
            Return False
        End Function

        Public Function TryGetValue(ByVal id$, ByRef longValue As Long) As Boolean
            Dim field As DataFormFieldValue = Nothing
            If TryGetValue(id, field) AndAlso field IsNot Nothing AndAlso field.Value IsNot Nothing AndAlso TypeOf (field.Value) Is Long Then
                longValue = DirectCast(field.Value, Long)
                Return True
            End If
            Return False
        End Function

        Public Function TryGetValue(ByVal id$, ByRef shortValue As Short) As Boolean
            Dim field As DataFormFieldValue = Nothing
            If TryGetValue(id, field) AndAlso field IsNot Nothing AndAlso field.Value IsNot Nothing AndAlso TypeOf (field.Value) Is Short Then
                shortValue = DirectCast(field.Value, Short)
                Return True
            End If
            Return False
        End Function

        Public Function TryGetValue(ByVal id$, ByRef byteValue As Byte) As Boolean
            Dim field As DataFormFieldValue = Nothing
            If TryGetValue(id, field) AndAlso field IsNot Nothing AndAlso field.Value IsNot Nothing AndAlso TypeOf (field.Value) Is Byte Then
                byteValue = DirectCast(field.Value, Byte)
                Return True
            End If
            Return False
        End Function
    End Class
End Namespace
