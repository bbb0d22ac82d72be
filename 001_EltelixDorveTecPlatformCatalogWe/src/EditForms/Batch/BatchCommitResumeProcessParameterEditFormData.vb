' Holds the parameter values of a batch commit or resume process as typed properties and converts
' them to and from a DataFormItem. Values come in through SetValues, which the constructors and
' the SetValuesFromDataFormItem override both call. SetValues copies only the keys the item
' supplies and leaves every other property as it was. Values go out through ToDataFormItem, which
' builds a new item from eight of the sixteen properties. The other eight are filled on load but
' never written on save. The form identity this class reports comes from
' BatchCommitResumeProcessParameterEditForm.SpecId, not from any stored field.
Imports Eltelix.DorveTec.XmlTypes.DataForms


Namespace EditForms.Batch
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class BatchCommitResumeProcessParameterEditFormData
        Inherits Eltelix.DorveTec.WebAPI.EditFormData

#Region "Field Variable Declarations"
        ''' <summary>
        ''' A Nullable field starts with no value and a String field starts as Nothing, so a
        ''' property that no loaded item has supplied reads as Nothing. SetValues never clears a
        ''' field; it only overwrites the ones whose key it finds.
        ''' </summary>
        Private _CREATEOUTPUTIDSET As System.Nullable(Of Boolean)
        Private _OUTPUTIDSETNAME As String
        Private _OVERWRITEOUTPUTIDSET As System.Nullable(Of Boolean)
        Private _CREATEEXCEPTIONBATCH As System.Nullable(Of Boolean)
        Private _EXCEPTIONBATCHNAME As String
        Private _BATCHNUMBER As String
        Private _CREATECONTROLREPORT As System.Nullable(Of Boolean)
        Private _EXCEPTIONPREFIX As String
        Private _ORIGINALBATCHNUMBER As String
        Private _EXCEPTIONLEVEL As System.Nullable(Of Integer)
        Private _EXCEPTIONBATCHNUMBERCODE As System.Nullable(Of Byte)
        Private _OVERRIDEBATCHNUMBER As System.Nullable(Of Boolean)
        Private _USENUMBERINGSCHEME As System.Nullable(Of Boolean)
        Private _LASTSEPARATOR As String
        Private _EXCEPTIONBATCHISCHILD As System.Nullable(Of Boolean)
        Private _OUTPUTSELECTIONEXISTS As System.Nullable(Of Boolean)

#End Region


#Region "Constructors"
        ''' <summary>
        ''' Creates an empty instance with no record ID. Every property stays Nothing until it is
        ''' set directly or loaded from an item.
        ''' </summary>
        Public Sub New()
            MyBase.New(CType(Nothing, String))
        End Sub

        ''' <summary>
        ''' Used when a load reply arrives. The record ID is read from request, so request must not
        ''' be Nothing. A missing reply or reply item is allowed and leaves all properties Nothing
        ''' instead of failing.
        ''' </summary>
        Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
            MyBase.New(request.RecordID)

            If reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing Then
                Me.SetValues(reply.DataFormItem)
            End If
        End Sub

        ''' <summary>
        ''' Fills the instance from an existing item without a record ID. The Nothing check here
        ''' matters because SetValues dereferences its argument without checking it.
        ''' </summary>
        Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            If dfi IsNot Nothing Then
                SetValues(dfi)
            End If
        End Sub

        ''' <summary>
        ''' Passes the serialized item to the base class's string overload of
        ''' SetValuesFromDataFormItem. Only the DataFormItem overload is overridden below, and it
        ''' routes into SetValues.
        ''' </summary>
        Public Sub New(ByVal dataFormItemXml As String)
            Me.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub
#End Region


#Region "Property Declarations"
        Public Property CREATEOUTPUTIDSET() As System.Nullable(Of Boolean)
            Get
                Return _CREATEOUTPUTIDSET
            End Get

            Set(ByVal value As System.Nullable(Of Boolean))
                _CREATEOUTPUTIDSET = value
            End Set
        End Property

        Public Property OUTPUTIDSETNAME() As String
            Get
                Return _OUTPUTIDSETNAME
            End Get

            Set(ByVal value As String)
                _OUTPUTIDSETNAME = value
            End Set
        End Property

        Public Property OVERWRITEOUTPUTIDSET() As System.Nullable(Of Boolean)
            Get
                Return _OVERWRITEOUTPUTIDSET
            End Get

            Set(ByVal value As System.Nullable(Of Boolean))
                _OVERWRITEOUTPUTIDSET = value
            End Set
        End Property

        Public Property CREATEEXCEPTIONBATCH() As System.Nullable(Of Boolean)
            Get
                Return _CREATEEXCEPTIONBATCH
            End Get

            Set(ByVal value As System.Nullable(Of Boolean))
                _CREATEEXCEPTIONBATCH = value
            End Set
        End Property

        Public Property EXCEPTIONBATCHNAME() As String
            Get
                Return _EXCEPTIONBATCHNAME
            End Get

            Set(ByVal value As String)
                _EXCEPTIONBATCHNAME = value
            End Set
        End Property

        Public Property BATCHNUMBER() As String
            Get
                Return _BATCHNUMBER
            End Get

            Set(ByVal value As String)
                _BATCHNUMBER = value
            End Set
        End Property

        Public Property CREATECONTROLREPORT() As System.Nullable(Of Boolean)
            Get
                Return _CREATECONTROLREPORT
            End Get

            Set(ByVal value As System.Nullable(Of Boolean))
                _CREATECONTROLREPORT = value
            End Set
        End Property

        Public Property EXCEPTIONPREFIX() As String
            Get
                Return _EXCEPTIONPREFIX
            End Get

            Set(ByVal value As String)
                _EXCEPTIONPREFIX = value
            End Set
        End Property

        Public Property ORIGINALBATCHNUMBER() As String
            Get
                Return _ORIGINALBATCHNUMBER
            End Get

            Set(ByVal value As String)
                _ORIGINALBATCHNUMBER = value
            End Set
        End Property

        Public Property EXCEPTIONLEVEL() As System.Nullable(Of Integer)
            Get
                Return _EXCEPTIONLEVEL
            End Get

            Set(ByVal value As System.Nullable(Of Integer))
                _EXCEPTIONLEVEL = value
            End Set
        End Property

        Public Property EXCEPTIONBATCHNUMBERCODE() As System.Nullable(Of Byte)
            Get
                Return _EXCEPTIONBATCHNUMBERCODE
            End Get

            Set(ByVal value As System.Nullable(Of Byte))
                _EXCEPTIONBATCHNUMBERCODE = value
            End Set
        End Property

        Public Property OVERRIDEBATCHNUMBER() As System.Nullable(Of Boolean)
            Get
                Return _OVERRIDEBATCHNUMBER
            End Get

            Set(ByVal value As System.Nullable(Of Boolean))
                _OVERRIDEBATCHNUMBER = value
            End Set
        End Property

        Public Property USENUMBERINGSCHEME() As System.Nullable(Of Boolean)
            Get
                Return _USENUMBERINGSCHEME
            End Get

            Set(ByVal value As System.Nullable(Of Boolean))
                _USENUMBERINGSCHEME = value
            End Set
        End Property

        Public Property LASTSEPARATOR() As String
            Get
                Return _LASTSEPARATOR
            End Get

            Set(ByVal value As String)
                _LASTSEPARATOR = value
            End Set
        End Property

        Public Property EXCEPTIONBATCHISCHILD() As System.Nullable(Of Boolean)
            Get
                Return _EXCEPTIONBATCHISCHILD
            End Get

            Set(ByVal value As System.Nullable(Of Boolean))
                _EXCEPTIONBATCHISCHILD = value
            End Set
        End Property

        Public Property OUTPUTSELECTIONEXISTS() As System.Nullable(Of Boolean)
            Get
                Return _OUTPUTSELECTIONEXISTS
            End Get

            Set(ByVal value As System.Nullable(Of Boolean))
                _OUTPUTSELECTIONEXISTS = value
            End Set
        End Property

#End Region


#Region "Base Class Overrides"
        ''' <summary>
        ''' The spec ID is read from BatchCommitResumeProcessParameterEditForm on each call, so
        ''' every instance of this class reports the same form identity whatever values it holds.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
            Get
                Return BatchCommitResumeProcessParameterEditForm.SpecId
            End Get
        End Property

        ''' <summary>
        ''' Saving goes through BuildDataFormItemForSave, so only the properties that method writes
        ''' reach the item.
        ''' </summary>
        Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Return BuildDataFormItemForSave()
        End Function
#End Region


#Region "Private Routines"
        ''' <summary>
        ''' Copies values from dfi into the properties, one key at a time. A key that is absent, or
        ''' that TryGetValueForPropertyAssignment does not report as found, leaves its property
        ''' unchanged. Calling this on an instance that already has values therefore merges the item
        ''' into it rather than replacing them. dfi must not be Nothing.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            Dim pValue As Object = Nothing
            Dim dfv As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing

            Dim str As String = Nothing
            Dim bl As Boolean = False
            ' db and bl are non-nullable. Any property assigned from them therefore holds a value:
            ' a found OVERRIDEBATCHNUMBER of False makes the property False, not Nothing.
            Dim db As Byte

            ' bl is still False from its declaration, so this first Boolean lookup needs no reset.
            ' Later lookups reset the local first.
            If dfi.TryGetValueForPropertyAssignment("CREATEOUTPUTIDSET", bl) Then
                CREATEOUTPUTIDSET = bl
            End If

            ' Each reused local is reset before its lookup, so each key starts from a default
            ' instead of the value left by the previous key.
            str = Nothing
            If dfi.TryGetValueForPropertyAssignment("OUTPUTIDSETNAME", str) Then
                OUTPUTIDSETNAME = str
            End If

            ' Assigning Nothing to a Boolean stores False.
            bl = Nothing
            If dfi.TryGetValueForPropertyAssignment("OVERWRITEOUTPUTIDSET", bl) Then
                OVERWRITEOUTPUTIDSET = bl
            End If

            bl = Nothing
            If dfi.TryGetValueForPropertyAssignment("CREATEEXCEPTIONBATCH", bl) Then
                CREATEEXCEPTIONBATCH = bl
            End If

            str = Nothing
            If dfi.TryGetValueForPropertyAssignment("EXCEPTIONBATCHNAME", str) Then
                EXCEPTIONBATCHNAME = str
            End If

            str = Nothing
            If dfi.TryGetValueForPropertyAssignment("BATCHNUMBER", str) Then
                BATCHNUMBER = str
            End If

            bl = Nothing
            If dfi.TryGetValueForPropertyAssignment("CREATECONTROLREPORT", bl) Then
                CREATECONTROLREPORT = bl
            End If

            str = Nothing
            If dfi.TryGetValueForPropertyAssignment("EXCEPTIONPREFIX", str) Then
                EXCEPTIONPREFIX = str
            End If

            str = Nothing
            If dfi.TryGetValueForPropertyAssignment("ORIGINALBATCHNUMBER", str) Then
                ORIGINALBATCHNUMBER = str
            End If


            ' pValue and dfv are cleared before the raw-value lookup below, so nothing from an
            ' earlier step is carried into it.
            pValue = Nothing

            dfv = Nothing
            ' EXCEPTIONLEVEL is read as a raw field value rather than through
            ' TryGetValueForPropertyAssignment, which lets text and typed values take separate
            ' branches.
            If dfi.TryGetValue("EXCEPTIONLEVEL", dfv) Then
                If dfv IsNot Nothing Then
                    pValue = dfv.Value

                    ' A Nothing or DBNull value is skipped, which leaves EXCEPTIONLEVEL as it was
                    ' instead of clearing it.
                    If pValue IsNot Nothing AndAlso pValue IsNot DBNull.Value Then
                        ' A text value such as "3" is handed to
                        ' DataListUtility.DataListStringValueToInt. Any other value, such as a
                        ' boxed Integer 3, is cast directly to Nullable(Of Integer).
                        If TypeOf (pValue) Is String Then
                            Me.EXCEPTIONLEVEL = DataListUtility.DataListStringValueToInt(CType(pValue, String))

                        Else
                            Me.EXCEPTIONLEVEL = CType(pValue, System.Nullable(Of Integer))

                        End If
                    End If
                End If
            End If

            ' db is declared without an initializer, so it is set to 0 here to match the other
            ' resets. The property only takes db when the lookup reports success.
            db = CType(0, Byte)
            If dfi.TryGetValueForPropertyAssignment("EXCEPTIONBATCHNUMBERCODE", db) Then
                EXCEPTIONBATCHNUMBERCODE = db
            End If

            bl = Nothing
            If dfi.TryGetValueForPropertyAssignment("OVERRIDEBATCHNUMBER", bl) Then
                OVERRIDEBATCHNUMBER = bl
            End If

            bl = Nothing
            If dfi.TryGetValueForPropertyAssignment("USENUMBERINGSCHEME", bl) Then
                USENUMBERINGSCHEME = bl
            End If

            str = Nothing
            If dfi.TryGetValueForPropertyAssignment("LASTSEPARATOR", str) Then
                LASTSEPARATOR = str
            End If

            bl = Nothing
            If dfi.TryGetValueForPropertyAssignment("EXCEPTIONBATCHISCHILD", bl) Then
                EXCEPTIONBATCHISCHILD = bl
            End If

            bl = Nothing
            If dfi.TryGetValueForPropertyAssignment("OUTPUTSELECTIONEXISTS", bl) Then
                OUTPUTSELECTIONEXISTS = bl
            End If


        End Sub

        ''' <summary>
        ''' Builds a new item instead of editing a loaded one, so any key not written here is absent
        ''' from the saved item. Each value passes through the Object variable propValue. Boxing a
        ''' Nullable that has no value gives Nothing, so an unset property reaches SetValueIfNotNull
        ''' as Nothing rather than as False or 0.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As DataFormItem
            Dim dataFormItem As DataFormItem = New DataFormItem
            Dim propValue As Object = Nothing

            ' Only the eight keys below are written. BATCHNUMBER, EXCEPTIONPREFIX,
            ' ORIGINALBATCHNUMBER, EXCEPTIONLEVEL, EXCEPTIONBATCHNUMBERCODE, LASTSEPARATOR,
            ' EXCEPTIONBATCHISCHILD and OUTPUTSELECTIONEXISTS are loaded but not saved by this
            ' class.
            propValue = CREATEOUTPUTIDSET
            dataFormItem.SetValueIfNotNull("CREATEOUTPUTIDSET", propValue)

            propValue = OUTPUTIDSETNAME
            dataFormItem.SetValueIfNotNull("OUTPUTIDSETNAME", propValue)

            propValue = OVERWRITEOUTPUTIDSET
            dataFormItem.SetValueIfNotNull("OVERWRITEOUTPUTIDSET", propValue)

            propValue = CREATEEXCEPTIONBATCH
            dataFormItem.SetValueIfNotNull("CREATEEXCEPTIONBATCH", propValue)

            propValue = EXCEPTIONBATCHNAME
            dataFormItem.SetValueIfNotNull("EXCEPTIONBATCHNAME", propValue)

            propValue = CREATECONTROLREPORT
            dataFormItem.SetValueIfNotNull("CREATECONTROLREPORT", propValue)

            propValue = OVERRIDEBATCHNUMBER
            dataFormItem.SetValueIfNotNull("OVERRIDEBATCHNUMBER", propValue)

            propValue = USENUMBERINGSCHEME
            dataFormItem.SetValueIfNotNull("USENUMBERINGSCHEME", propValue)

            Return dataFormItem
        End Function

        ''' <summary>
        ''' The base class's loading entry point uses the same SetValues path as the constructors.
        ''' Unlike the DataFormItem constructor, it does not check for Nothing first.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            SetValues(dataFormItem)
        End Sub

#End Region

    End Class
End Namespace
