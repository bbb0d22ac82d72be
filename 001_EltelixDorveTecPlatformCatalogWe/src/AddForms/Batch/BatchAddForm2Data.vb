' Holds the field values of a batch add form and moves them to and from a DataFormItem keyed by
' upper-case field names. Two paths fill the object from an item: the item-based constructors and
' the SetValuesFromDataFormItem override. Both hand the item to SetValues, which copies only keys
' present in the item and leaves every other field at its current value. ToDataFormItem goes the
' other way through BuildDataFormItemForSave. That method writes a subset of the fields into a new
' item and skips any value that is Nothing. DataFormInstanceID ties every instance to the spec ID
' exposed by BatchAddForm2.
Imports Eltelix.DorveTec
Imports Eltelix.DorveTec.DataFormLoadManagement
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace AddForms.Batch

    ''' <summary>
    ''' Sealed data object for the add form; it inherits AddFormData and overrides its instance ID,
    ''' item conversion and item loading members.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>
    Public NotInheritable Class BatchAddForm2Data
        Inherits Eltelix.DorveTec.WebAPI.AddFormData
        ''' <summary>
        ''' Leaves every field at its initializer. The two projected numbers start at 0,
        ''' AUTOSAVEONROWCHANGE and OVERRIDEBATCHNUMBER start at False, and the rest start as
        ''' Nothing.
        ''' </summary>
        Public Sub New()
        End Sub

        Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply,
                       ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
            ' A missing reply or reply item leaves the object as the parameterless constructor
            ' would, rather than throwing; only the reply's item is used to fill fields here.
            If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
                Me.SetValues(reply.DataFormItem)
            End If
        End Sub

        Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            Me.SetValues(dfi)
        End Sub

        ''' <summary>
        ''' Passes the raw XML to the base class's string overload of SetValuesFromDataFormItem
        ''' instead of calling SetValues directly.
        ''' </summary>
        Public Sub New(ByVal dataFormItemXml As String)
            MyBase.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

        Private _BATCHNUMBER As String
        Public Property BATCHNUMBER() As String
            Get
                Return _BATCHNUMBER
            End Get
            Set(ByVal value As String)
                _BATCHNUMBER = value
            End Set
        End Property


        Private _DESCRIPTION As String
        Public Property DESCRIPTION() As String
            Get
                Return _DESCRIPTION
            End Get
            Set(ByVal value As String)
                _DESCRIPTION = value
            End Set
        End Property


        Private _OWNERID As Nullable(Of System.Guid)
        Public Property OWNERID() As Nullable(Of System.Guid)
            Get
                Return _OWNERID
            End Get
            Set(ByVal value As Nullable(Of System.Guid))
                _OWNERID = value
            End Set
        End Property


        Private _BATCHTEMPLATEID As Nullable(Of System.Guid)
        Public Property BATCHTEMPLATEID() As Nullable(Of System.Guid)
            Get
                Return _BATCHTEMPLATEID
            End Get
            Set(ByVal value As Nullable(Of System.Guid))
                _BATCHTEMPLATEID = value
            End Set
        End Property


        Private _ORIGINATINGBATCHID As Nullable(Of System.Guid)
        Public Property ORIGINATINGBATCHID() As Nullable(Of System.Guid)
            Get
                Return _ORIGINATINGBATCHID
            End Get
            Set(ByVal value As Nullable(Of System.Guid))
                _ORIGINATINGBATCHID = value
            End Set
        End Property


        ''' <summary>
        ''' Starts at 0 rather than Nothing, so a freshly built object saves 0 unless the value is
        ''' set to Nothing or overwritten by a loaded value.
        ''' </summary>
        Private _PROJECTEDNUMBEROFRECORDS As Nullable(Of Integer) = 0
        Public Property PROJECTEDNUMBEROFRECORDS() As Nullable(Of Integer)
            Get
                Return _PROJECTEDNUMBEROFRECORDS
            End Get
            Set(ByVal value As Nullable(Of Integer))
                _PROJECTEDNUMBEROFRECORDS = value
            End Set
        End Property


        ''' <summary>
        ''' Starts at 0D for the same reason as the record count, so a new object saves a zero
        ''' amount rather than omitting the field.
        ''' </summary>
        Private _PROJECTEDTOTALAMOUNT As Nullable(Of Decimal) = CDec("0")
        Public Property PROJECTEDTOTALAMOUNT() As Nullable(Of Decimal)
            Get
                Return _PROJECTEDTOTALAMOUNT
            End Get
            Set(ByVal value As Nullable(Of Decimal))
                _PROJECTEDTOTALAMOUNT = value
            End Set
        End Property


        Private _DISPLAYTOTALAMOUNT As Nullable(Of Boolean)
        Public Property DISPLAYTOTALAMOUNT() As Nullable(Of Boolean)
            Get
                Return _DISPLAYTOTALAMOUNT
            End Get
            Set(ByVal value As Nullable(Of Boolean))
                _DISPLAYTOTALAMOUNT = value
            End Set
        End Property


        Private _CREATECUSTOMBATCH As Nullable(Of Boolean)
        Public Property CREATECUSTOMBATCH() As Nullable(Of Boolean)
            Get
                Return _CREATECUSTOMBATCH
            End Get
            Set(ByVal value As Nullable(Of Boolean))
                _CREATECUSTOMBATCH = value
            End Set
        End Property


        Private _FORMDEFINITIONXML As String
        Public Property FORMDEFINITIONXML() As String
            Get
                Return _FORMDEFINITIONXML
            End Get
            Set(ByVal value As String)
                _FORMDEFINITIONXML = value
            End Set
        End Property


        Private _CANCHANGEBATCHNUMBERS As Nullable(Of Boolean)
        Public Property CANCHANGEBATCHNUMBERS() As Nullable(Of Boolean)
            Get
                Return _CANCHANGEBATCHNUMBERS
            End Get
            Set(ByVal value As Nullable(Of Boolean))
                _CANCHANGEBATCHNUMBERS = value
            End Set
        End Property


        ''' <summary>
        ''' Initialized to False, so this flag and OVERRIDEBATCHNUMBER are written as False on save
        ''' even if nothing ever sets them.
        ''' </summary>
        Private _AUTOSAVEONROWCHANGE As Nullable(Of Boolean) = False
        Public Property AUTOSAVEONROWCHANGE() As Nullable(Of Boolean)
            Get
                Return _AUTOSAVEONROWCHANGE
            End Get
            Set(ByVal value As Nullable(Of Boolean))
                _AUTOSAVEONROWCHANGE = value
            End Set
        End Property


        Private _OVERRIDEBATCHNUMBER As Nullable(Of Boolean) = False
        Public Property OVERRIDEBATCHNUMBER() As Nullable(Of Boolean)
            Get
                Return _OVERRIDEBATCHNUMBER
            End Get
            Set(ByVal value As Nullable(Of Boolean))
                _OVERRIDEBATCHNUMBER = value
            End Set
        End Property


        Private _CANEDITFIELDOPTIONS As Nullable(Of Boolean)
        Public Property CANEDITFIELDOPTIONS() As Nullable(Of Boolean)
            Get
                Return _CANEDITFIELDOPTIONS
            End Get
            Set(ByVal value As Nullable(Of Boolean))
                _CANEDITFIELDOPTIONS = value
            End Set
        End Property


        Private _SKIPTESTFORWEBSHELL As Nullable(Of Boolean)
        Public Property SKIPTESTFORWEBSHELL() As Nullable(Of Boolean)
            Get
                Return _SKIPTESTFORWEBSHELL
            End Get
            Set(ByVal value As Nullable(Of Boolean))
                _SKIPTESTFORWEBSHELL = value
            End Set
        End Property
        ''' <summary>
        ''' Returns the shared spec ID from BatchAddForm2 rather than a per-instance value, so every
        ''' instance reports the same form.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As Guid
            Get
                Return BatchAddForm2.SpecId
            End Get
        End Property


        ''' <summary>
        ''' Builds a new item on each call, so edits to the returned item do not flow back into this
        ''' object.
        ''' </summary>
        Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Return Me.BuildDataFormItemForSave()
        End Function

        Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)


            ' A Nothing item is a no-op, which also makes the constructors and the override
            ' tolerate a missing item.
            If dfi Is Nothing Then
                Return
            End If
            Dim v As Object = Nothing
            Dim dffv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
            Dim strValue As String = Nothing
            ' Each typed lookup assigns only when TryGetValueForPropertyAssignment reports
            ' success, so absent keys keep the field's current value. The local is reset before
            ' each call so every lookup starts from the same value.
            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("BATCHNUMBER", strValue) Then
                Me.BATCHNUMBER = strValue
            End If
            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", strValue) Then
                Me.DESCRIPTION = strValue
            End If
            ' Guid fields start from Guid.Empty; a successful lookup stores the Guid into the
            ' nullable property, which then has a value.
            Dim gValue As Guid = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("OWNERID", gValue) Then
                Me.OWNERID = gValue
            End If
            gValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("BATCHTEMPLATEID", gValue) Then
                Me.BATCHTEMPLATEID = gValue
            End If
            gValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("ORIGINATINGBATCHID", gValue) Then
                Me.ORIGINATINGBATCHID = gValue
            End If
            v = Nothing
            dffv = Nothing
            ' The numeric fields read the raw DataFormFieldValue because the value may arrive as a
            ' string or as a typed object. Nothing or DBNull leaves the initial 0 in place. For
            ' example, the string "25" goes through DataListStringValueToInt, while a boxed
            ' Integer 25 is cast directly.
            If dfi.TryGetValue("PROJECTEDNUMBEROFRECORDS", dffv) Then
                If dffv IsNot Nothing Then
                    v = dffv.Value
                    If v IsNot Nothing AndAlso v IsNot DBNull.Value Then
                        If TypeOf v Is String Then
                            Me.PROJECTEDNUMBEROFRECORDS = DataListUtility.DataListStringValueToInt(CType(v, String))
                        Else
                            Me.PROJECTEDNUMBEROFRECORDS = CType(v, Nullable(Of Integer))
                        End If
                    End If
                End If
            End If
            v = Nothing
            dffv = Nothing
            ' Same pattern as the record count, with DataListStringValueToDec for string values
            ' and a direct cast for a boxed Decimal.
            If dfi.TryGetValue("PROJECTEDTOTALAMOUNT", dffv) Then
                If dffv IsNot Nothing Then
                    v = dffv.Value
                    If v IsNot Nothing AndAlso v IsNot DBNull.Value Then
                        If TypeOf v Is String Then
                            Me.PROJECTEDTOTALAMOUNT = DataListUtility.DataListStringValueToDec(CType(v, String))
                        Else
                            Me.PROJECTEDTOTALAMOUNT = CType(v, Nullable(Of Decimal))
                        End If
                    End If
                End If
            End If
            ' For each Boolean field, a found key sets the nullable property to True or False; a
            ' missing key leaves it as it was, so the two fields initialized to False stay False.
            Dim boolValue As Boolean = False
            If dfi.TryGetValueForPropertyAssignment("DISPLAYTOTALAMOUNT", boolValue) Then
                Me.DISPLAYTOTALAMOUNT = boolValue
            End If
            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("CREATECUSTOMBATCH", boolValue) Then
                Me.CREATECUSTOMBATCH = boolValue
            End If
            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("FORMDEFINITIONXML", strValue) Then
                Me.FORMDEFINITIONXML = strValue
            End If
            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("CANCHANGEBATCHNUMBERS", boolValue) Then
                Me.CANCHANGEBATCHNUMBERS = boolValue
            End If
            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("AUTOSAVEONROWCHANGE", boolValue) Then
                Me.AUTOSAVEONROWCHANGE = boolValue
            End If
            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("OVERRIDEBATCHNUMBER", boolValue) Then
                Me.OVERRIDEBATCHNUMBER = boolValue
            End If
            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("CANEDITFIELDOPTIONS", boolValue) Then
                Me.CANEDITFIELDOPTIONS = boolValue
            End If
            boolValue = False
            If dfi.TryGetValueForPropertyAssignment("SKIPTESTFORWEBSHELL", boolValue) Then
                Me.SKIPTESTFORWEBSHELL = boolValue
            End If
        End Sub

        Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            ' Each SetValueIfNotNull call receives the property boxed into v. A Nullable without a
            ' value boxes to Nothing, so unset Guid, Boolean and numeric fields are skipped, as
            ' are Nothing strings.
            Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim v As Object = Nothing
            v = Me.BATCHNUMBER

            dfi.SetValueIfNotNull("BATCHNUMBER", v)

            v = Me.DESCRIPTION

            dfi.SetValueIfNotNull("DESCRIPTION", v)

            v = Me.OWNERID

            dfi.SetValueIfNotNull("OWNERID", v)

            v = Me.BATCHTEMPLATEID

            dfi.SetValueIfNotNull("BATCHTEMPLATEID", v)

            v = Me.ORIGINATINGBATCHID

            dfi.SetValueIfNotNull("ORIGINATINGBATCHID", v)

            v = Me.PROJECTEDNUMBEROFRECORDS

            dfi.SetValueIfNotNull("PROJECTEDNUMBEROFRECORDS", v)

            v = Me.PROJECTEDTOTALAMOUNT

            dfi.SetValueIfNotNull("PROJECTEDTOTALAMOUNT", v)

            ' DISPLAYTOTALAMOUNT, CANCHANGEBATCHNUMBERS, CANEDITFIELDOPTIONS and
            ' SKIPTESTFORWEBSHELL are read by SetValues but are not written here. Values loaded
            ' for them therefore do not appear in the saved item.
            v = Me.CREATECUSTOMBATCH

            dfi.SetValueIfNotNull("CREATECUSTOMBATCH", v)

            v = Me.FORMDEFINITIONXML

            dfi.SetValueIfNotNull("FORMDEFINITIONXML", v)

            v = Me.AUTOSAVEONROWCHANGE

            dfi.SetValueIfNotNull("AUTOSAVEONROWCHANGE", v)

            v = Me.OVERRIDEBATCHNUMBER

            dfi.SetValueIfNotNull("OVERRIDEBATCHNUMBER", v)


            ' Keys are added in the same order as the properties are declared, minus the four
            ' fields that are not written.
            Return dfi
        End Function


        ''' <summary>
        ''' Override of the base member that fills the object from an item; it delegates to
        ''' SetValues, so a Nothing item is ignored and missing keys keep current values.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            Me.SetValues(dataFormItem)
        End Sub
    End Class


End Namespace
