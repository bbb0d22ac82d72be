Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace EditForms.Demographic
    ''' <summary>
    ''' DemographicEditForm's data form data.
    ''' </summary>
    <GeneratedCode("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class DemographicEditFormData
        Inherits Eltelix.DorveTec.WebAPI.EditFormData
        ''' <summary>
        ''' Initializes an instance of the DemographicEditFormData class.
        ''' </summary>
        Public Sub New()
            ' No record ID is set; use this for a new, unsaved instance.
            MyBase.New(Nothing)
        End Sub

        ''' <summary>
        ''' Initializes an instance of the DemographicEditFormData class using an instance ID and a request.
        ''' </summary>
        Friend Sub New(ByVal reply As ServiceProxy.DataFormLoadReply, ByVal request As ServiceProxy.DataFormLoadRequest)
            ' The record ID comes from the request, not the reply, so request must not be Nothing.
            ' A Nothing reply or reply item leaves every property at its default.
            MyBase.New(request.RecordID)
            If (reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing) Then
                SetValues(reply.DataFormItem)
            End If
        End Sub

        ''' <summary>
        ''' Initializes an instance of the DemographicEditFormData class using the specified data form item.
        ''' </summary>
        ''' <param name="dfi">The <see cref="DataFormItem"/> for the data form at runtime.</param>
        Public Sub New(ByVal dfi As DataFormItem)
            ' Nothing is allowed here and yields an instance with all properties unset; SetValues
            ' itself does not check for Nothing.
            If (dfi IsNot Nothing) Then
                SetValues(dfi)
            End If
        End Sub

        ''' <summary>
        ''' Initializes an instance of the DemographicEditFormData class using the specified data form item.
        ''' </summary>
        ''' <param name="dataFormItemXml">The DataFormItem as XML.</param>
        Public Sub New(ByVal dataFormItemXml As String)
            MyBase.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

        ''' <summary>
        ''' The data form key field; Constituent Type
        ''' </summary>
        Public Property CONSTITUENTTYPE() As CONSTITUENTTYPEVALUES

        ''' <summary>
        ''' CONSTITUENTETHNICITIES
        ''' </summary>
        ''' <remarks>
        ''' Only one of the following will be set:
        ''' 
        ''' CONSTITUENTETHNICITIES
        ''' </remarks>
        Public Property ETHNICITYCODEID() As Guid?
        ''' <summary>
        ''' CONSTITUENTRELIGIONS
        ''' </summary>
        ''' <remarks>
        ''' Only one of the following will be set:
        ''' 
        ''' CONSTITUENTRELIGIONS
        ''' </remarks>
        Public Property RELIGIONCODEID() As Guid?
        ''' <summary>
        ''' ORGDEMOGRAPHICTARGET
        ''' </summary>
        ''' <remarks>
        ''' Only one of the following will be set:
        ''' 
        ''' ORGDEMOGRAPHICTARGET
        ''' </remarks>
        Public Property TARGETCODEID() As Guid?
        ''' <summary>
        ''' INCOMEBRACKET
        ''' </summary>
        ''' <remarks>
        ''' Only one of the following will be set:
        ''' 
        ''' INCOMEBRACKET
        ''' </remarks>
        Public Property INCOMECODEID() As Guid?
        Public Property BIRTHPLACE() As String
        Public DEMOGRAPHICETHNICITIES As DEMOGRAPHICETHNICITIES_DATAITEM()
        Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
            Get
                Return DemographicEditForm.SpecId
            End Get
        End Property
        Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Return BuildDataFormItemForSave()
        End Function
        ''' <summary>
        ''' Initializes the property values of this DemographicEditFormData.
        ''' </summary>
        ''' <param name="dfi">The data form item to read from.</param>
        Friend Sub SetValues(ByVal dfi As DataFormItem)
            ' Each field is assigned only when found, so fields absent from dfi keep whatever
            ' value the instance already had rather than being cleared.
            Dim o As Object = Nothing
            Dim dataFormFieldValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
            Dim bf As Guid
            Dim strValue As String = Nothing
            Dim bValue As Byte = 0

            '// CONSTITUENTTYPE
            If (dfi.TryGetValueForPropertyAssignment("CONSTITUENTTYPE", bValue)) Then
                ' The byte is cast without a range check: 7 becomes an enum value with no name,
                ' and its description is an empty string.
                Me.CONSTITUENTTYPE = CType(bValue, CONSTITUENTTYPEVALUES)
            End If
            '// CONSTITUENTETHNICITIES
            bf = Guid.Empty
            ' A missing field leaves the property Nothing rather than Guid.Empty, so an absent
            ' field can be told apart from a returned Guid.Empty.
            If (dfi.TryGetValueForPropertyAssignment("ETHNICITYCODEID", bf)) Then
                Me.ETHNICITYCODEID = bf
            End If
            '// CONSTITUENTRELIGIONS
            bf = Guid.Empty
            If (dfi.TryGetValueForPropertyAssignment("RELIGIONCODEID", bf)) Then
                Me.RELIGIONCODEID = bf
            End If
            '// ORGDEMOGRAPHICTARGET
            bf = Guid.Empty
            If (dfi.TryGetValueForPropertyAssignment("TARGETCODEID", bf)) Then
                Me.TARGETCODEID = bf
            End If
            '// INCOMEBRACKET
            bf = Guid.Empty
            If (dfi.TryGetValueForPropertyAssignment("INCOMECODEID", bf)) Then
                Me.INCOMECODEID = bf
            End If
            strValue = Nothing
            If (dfi.TryGetValueForPropertyAssignment("BIRTHPLACE", strValue)) Then
                Me.BIRTHPLACE = strValue
            End If


            o = Nothing
            dataFormFieldValue = Nothing

            '// DEMOGRAPHICETHNICITIES
            If (dfi.TryGetValue("DEMOGRAPHICETHNICITIES", dataFormFieldValue)) Then

                If (dataFormFieldValue IsNot Nothing) Then
                    o = dataFormFieldValue.Value
                    If (o IsNot Nothing AndAlso o IsNot System.DBNull.Value) Then
                        ' Items is resolved at run time through late binding; a value without that
                        ' member throws MissingMemberException.
                        o = o.Items
                        If (o IsNot Nothing) Then
                            ' An item list with no entries yields an empty array. A missing,
                            ' Nothing or DBNull field leaves DEMOGRAPHICETHNICITIES unchanged.
                            Dim list As New System.Collections.Generic.List(Of DEMOGRAPHICETHNICITIES_DATAITEM)
                            Dim currentItem As DataFormItem
                            Dim dataItem As DEMOGRAPHICETHNICITIES_DATAITEM
                            For Each currentItem In CType(o, IEnumerable)
                                dataItem = New DEMOGRAPHICETHNICITIES_DATAITEM
                                dataItem.SetValues(currentItem)
                                list.Add(dataItem)
                            Next
                            o = list.ToArray
                            Me.DEMOGRAPHICETHNICITIES = CType(o, DEMOGRAPHICETHNICITIES_DATAITEM())
                        End If
                    End If
                End If
            End If

        End Sub

        ''' <summary>
        ''' Serializes this object into a data form item.
        ''' </summary>
        ''' <returns>The <see cref="DataFormItem">DataFormItem</see> instance with this object serialized.</returns>
        Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            ' CONSTITUENTTYPE is read on load but not written here; the saved item carries only
            ' the fields below.
            Dim dfi As New DataFormItem
            Dim o As Object = Nothing

            '// CONSTITUENTETHNICITIES
            o = Me.ETHNICITYCODEID
            ' A Guid? without a value boxes to Nothing, and one with a value boxes to a plain
            ' Guid, which is what reaches the item.
            dfi.SetValueIfNotNull("ETHNICITYCODEID", o)
            '// CONSTITUENTRELIGIONS
            o = Me.RELIGIONCODEID
            dfi.SetValueIfNotNull("RELIGIONCODEID", o)
            '// ORGDEMOGRAPHICTARGET
            o = Me.TARGETCODEID
            dfi.SetValueIfNotNull("TARGETCODEID", o)
            '// INCOMEBRACKET
            o = Me.INCOMECODEID
            dfi.SetValueIfNotNull("INCOMECODEID", o)
            '// BIRTHPLACE
            o = Me.BIRTHPLACE
            dfi.SetValueIfNotNull("BIRTHPLACE", o)

            '// DEMOGRAPHICETHNICITIES
            o = Me.DEMOGRAPHICETHNICITIES
            If (o IsNot Nothing AndAlso o IsNot DBNull.Value) Then
                Dim list As New System.Collections.Generic.List(Of DataFormItem)
                Dim dataItem As DEMOGRAPHICETHNICITIES_DATAITEM
                Dim currentItem As DataFormItem
                ' Every array entry must be non-Nothing; a Nothing entry throws
                ' NullReferenceException on the call below.
                For Each dataItem In CType(o, IEnumerable)
                    currentItem = dataItem.BuildDataFormItemForSave()
                    list.Add(currentItem)
                Next
                ' An empty array is passed on as an empty DataFormItem array, not as Nothing.
                o = list.ToArray
            End If
            dfi.SetValueIfNotNull("DEMOGRAPHICETHNICITIES", o)

            Return dfi
        End Function

        ''' <summary>
        ''' Unlike the constructor, this does not check for Nothing. Fields absent from dataFormItem
        ''' keep their current values.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
            Me.SetValues(dataFormItem)
        End Sub
        ''' <summary>
        ''' Enumeration of CONSTITUENTTYPEVALUES values.
        ''' </summary>
        Public Enum CONSTITUENTTYPEVALUES
            ''' <summary>
            ''' These numbers must match the byte codes read for CONSTITUENTTYPE and the order of
            ''' CONSTITUENTTYPEVALUES_GetList.
            ''' </summary>
            Individual = 0
            Organization = 1
            Household = 2
            Group = 3

        End Enum


        ''' <summary>
        ''' One row of the DEMOGRAPHICETHNICITIES collection. ID and ETHNICITYCODEID stay Nothing
        ''' when absent, like the parent's code IDs.
        ''' </summary>
        Public NotInheritable Class DEMOGRAPHICETHNICITIES_DATAITEM
            Public Property ID() As Guid?
            Public Property ETHNICITYCODEID() As Guid?

            ''' <summary>
            ''' Initializes the property values of this DEMOGRAPHICETHNICITIES_DATAITEM.
            ''' </summary>
            ''' <param name="dfi">The data form item to read from.</param>
            Friend Sub SetValues(ByVal dfi As DataFormItem)
                Dim o As Object = Nothing
                Dim dataFormFieldValue As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
                Dim bf As Guid

                o = Nothing
                dataFormFieldValue = Nothing

                '// ID
                bf = Guid.Empty
                If (dfi.TryGetValueForPropertyAssignment("ID", bf)) Then
                    Me.ID = bf
                End If
                '// ETHNICITYCODEID
                bf = Guid.Empty
                If (dfi.TryGetValueForPropertyAssignment("ETHNICITYCODEID", bf)) Then
                    Me.ETHNICITYCODEID = bf
                End If

            End Sub

            ''' <summary>
            ''' Serializes this object into a data form item.
            ''' </summary>
            ''' <returns>The <see cref="DataFormItem">DataFormItem</see> instance with this object serialized.</returns>
            Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim dfi As New DataFormItem
                Dim o As Object = Nothing

                '// ID
                o = Me.ID
                dfi.SetValueIfNotNull("ID", o)
                '// ETHNICITYCODEID
                o = Me.ETHNICITYCODEID
                dfi.SetValueIfNotNull("ETHNICITYCODEID", o)

                Return dfi
            End Function


        End Class
    End Class
End Namespace
