' Holds the batch edit form's values as typed properties and converts them between those
' properties and a DataFormItem. Loading goes through SetValues, which copies each key present in
' the item and leaves the others untouched. The two projected figures take a separate path that
' accepts either text or typed values. Saving goes through ToDataFormItem, which writes five of
' the seven properties into a new item. The form identity is BatchEditForm.SpecId, the ID
' BatchEditForm uses when it loads this class.
Imports Eltelix.DorveTec.XmlTypes.DataForms


Namespace EditForms.Batch
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class BatchEditFormData
        Inherits Eltelix.DorveTec.WebAPI.EditFormData

#Region "Field Variable Declarations"
        ''' <summary>
        ''' Fields start as Nothing or as a Nullable without a value. SetValues overwrites only
        ''' those whose key it finds and never clears one.
        ''' </summary>
        Private _BATCHNUMBER As String
        Private _DESCRIPTION As String
        Private _OWNERID As System.Nullable(Of System.Guid)
        Private _PROJECTEDNUMBEROFRECORDS As System.Nullable(Of Integer)
        Private _PROJECTEDTOTALAMOUNT As System.Nullable(Of Decimal)
        Private _BATCHTEMPLATEID As System.Nullable(Of System.Guid)
        Private _DISPLAYTOTALAMOUNT As System.Nullable(Of Boolean)

#End Region


#Region "Constructors"
        ''' <summary>
        ''' Creates an empty instance with no record ID.
        ''' </summary>
        Public Sub New()
            MyBase.New(CType(Nothing, String))
        End Sub

        ''' <summary>
        ''' request supplies the record ID and must not be Nothing. A missing reply or reply item
        ''' leaves every property unset instead of raising an error.
        ''' </summary>
        Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
            MyBase.New(request.RecordID)

            If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
                Me.SetValues(reply.DataFormItem)
            End If
        End Sub

        ''' <summary>
        ''' Builds from an item without a record ID. The Nothing check guards SetValues, which
        ''' dereferences its argument directly.
        ''' </summary>
        Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            If dfi IsNot Nothing Then
                SetValues(dfi)
            End If
        End Sub

        ''' <summary>
        ''' Sends the serialized item to the base class's string overload of
        ''' SetValuesFromDataFormItem. The DataFormItem overload is the one overridden here.
        ''' </summary>
        Public Sub New(ByVal dataFormItemXml As String)
            Me.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub
#End Region


#Region "Property Declarations"
        Public Property BATCHNUMBER() As String
            Get
                Return _BATCHNUMBER
            End Get

            Set(ByVal value As String)
                _BATCHNUMBER = value
            End Set
        End Property

        Public Property DESCRIPTION() As String
            Get
                Return _DESCRIPTION
            End Get

            Set(ByVal value As String)
                _DESCRIPTION = value
            End Set
        End Property

        Public Property OWNERID() As System.Nullable(Of System.Guid)
            Get
                Return _OWNERID
            End Get

            Set(ByVal value As System.Nullable(Of System.Guid))
                _OWNERID = value
            End Set
        End Property

        Public Property PROJECTEDNUMBEROFRECORDS() As System.Nullable(Of Integer)
            Get
                Return _PROJECTEDNUMBEROFRECORDS
            End Get

            Set(ByVal value As System.Nullable(Of Integer))
                _PROJECTEDNUMBEROFRECORDS = value
            End Set
        End Property

        Public Property PROJECTEDTOTALAMOUNT() As System.Nullable(Of Decimal)
            Get
                Return _PROJECTEDTOTALAMOUNT
            End Get

            Set(ByVal value As System.Nullable(Of Decimal))
                _PROJECTEDTOTALAMOUNT = value
            End Set
        End Property

        Public Property BATCHTEMPLATEID() As System.Nullable(Of System.Guid)
            Get
                Return _BATCHTEMPLATEID
            End Get

            Set(ByVal value As System.Nullable(Of System.Guid))
                _BATCHTEMPLATEID = value
            End Set
        End Property

        Public Property DISPLAYTOTALAMOUNT() As System.Nullable(Of Boolean)
            Get
                Return _DISPLAYTOTALAMOUNT
            End Get

            Set(ByVal value As System.Nullable(Of Boolean))
                _DISPLAYTOTALAMOUNT = value
            End Set
        End Property

#End Region


#Region "Base Class Overrides"
        ''' <summary>
        ''' Returns BatchEditForm.SpecId for every instance, regardless of the values loaded.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
            Get
                Return BatchEditForm.SpecId
            End Get
        End Property

        Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Return BuildDataFormItemForSave()
        End Function
#End Region


#Region "Private Routines"
        ''' <summary>
        ''' Copies each key found in dfi into its property. A missing or unreported key leaves the
        ''' property unchanged, so repeated calls merge values. dfi must not be Nothing.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            Dim pValue As Object = Nothing
            Dim dfv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing

            Dim str As String = Nothing
            Dim gd As System.Guid = Nothing
            Dim bl As Boolean = False

            str = Nothing
            If dfi.TryGetValueForPropertyAssignment("BATCHNUMBER", str) Then
                BATCHNUMBER = str
            End If

            str = Nothing
            If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", str) Then
                DESCRIPTION = str
            End If

            ' gd is reset before the Guid lookup so an earlier value cannot carry over. Because gd
            ' is non-nullable, a successful lookup always gives OWNERID a value.
            gd = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("OWNERID", gd) Then
                OWNERID = gd
            End If


            pValue = Nothing

            dfv = Nothing
            ' The projected record count is read as a raw field value. Nothing or DBNull leaves
            ' the property unchanged. Text such as "250" goes to
            ' DataListUtility.DataListStringValueToInt, and any other value is cast to Nullable(Of
            ' Integer).
            If dfi.TryGetValue("PROJECTEDNUMBEROFRECORDS", dfv) Then
                If dfv IsNot Nothing Then
                    pValue = dfv.Value

                    If pValue IsNot Nothing AndAlso pValue IsNot DBNull.Value Then
                        If TypeOf (pValue) Is String Then
                            Me.PROJECTEDNUMBEROFRECORDS = DataListUtility.DataListStringValueToInt(CType(pValue, String))

                        Else
                            Me.PROJECTEDNUMBEROFRECORDS = CType(pValue, System.Nullable(Of Integer))

                        End If
                    End If
                End If
            End If

            ' pValue and dfv are cleared again so the amount lookup does not start from the record
            ' count's value.
            pValue = Nothing

            dfv = Nothing
            ' Follows the same pattern as the record count, but text goes to
            ' DataListStringValueToDec and any other value is cast to Nullable(Of Decimal). A text
            ' amount such as "1250.50" is therefore converted by the utility, while a boxed
            ' Decimal is cast directly.
            If dfi.TryGetValue("PROJECTEDTOTALAMOUNT", dfv) Then
                If dfv IsNot Nothing Then
                    pValue = dfv.Value

                    If pValue IsNot Nothing AndAlso pValue IsNot DBNull.Value Then
                        If TypeOf (pValue) Is String Then
                            Me.PROJECTEDTOTALAMOUNT = DataListUtility.DataListStringValueToDec(CType(pValue, String))

                        Else
                            Me.PROJECTEDTOTALAMOUNT = CType(pValue, System.Nullable(Of Decimal))

                        End If
                    End If
                End If
            End If

            gd = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("BATCHTEMPLATEID", gd) Then
                BATCHTEMPLATEID = gd
            End If

            ' Assigning Nothing to a Boolean stores False. After a successful lookup,
            ' DISPLAYTOTALAMOUNT holds True or False, never Nothing.
            bl = Nothing
            If dfi.TryGetValueForPropertyAssignment("DISPLAYTOTALAMOUNT", bl) Then
                DISPLAYTOTALAMOUNT = bl
            End If


        End Sub

        ''' <summary>
        ''' Writes into a new item, so BATCHTEMPLATEID and DISPLAYTOTALAMOUNT are loaded but not
        ''' saved by this class. Each value is boxed through propValue, so an unset Nullable such as
        ''' a missing PROJECTEDTOTALAMOUNT reaches SetValueIfNotNull as Nothing rather than 0.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As DataFormItem
            Dim dataFormItem As DataFormItem = New DataFormItem
            Dim propValue As Object = Nothing

            propValue = BATCHNUMBER
            dataFormItem.SetValueIfNotNull("BATCHNUMBER", propValue)

            propValue = DESCRIPTION
            dataFormItem.SetValueIfNotNull("DESCRIPTION", propValue)

            propValue = OWNERID
            dataFormItem.SetValueIfNotNull("OWNERID", propValue)

            propValue = PROJECTEDNUMBEROFRECORDS
            dataFormItem.SetValueIfNotNull("PROJECTEDNUMBEROFRECORDS", propValue)

            propValue = PROJECTEDTOTALAMOUNT
            dataFormItem.SetValueIfNotNull("PROJECTEDTOTALAMOUNT", propValue)

            Return dataFormItem
        End Function

        ''' <summary>
        ''' The base class loads through the same SetValues path as the constructors, without first
        ''' checking for Nothing.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            SetValues(dataFormItem)
        End Sub

#End Region

    End Class
End Namespace
