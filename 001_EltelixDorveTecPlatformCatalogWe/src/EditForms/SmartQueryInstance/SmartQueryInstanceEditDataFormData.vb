' Holds the values of the smart query instance edit form and converts them to and from a
' DataFormItem. The reply/request constructor, the DataFormItem constructor and the
' SetValuesFromDataFormItem override all pass the item to SetValues. SetValues copies each key
' that is present into a property and rebuilds the SYSTEMROLELIST grid, with each child item
' parsed by SYSTEMROLELIST_DATAITEM. ToDataFormItem reverses this through
' BuildDataFormItemForSave, which writes every top-level key that SetValues reads and turns each
' role row back into a child item. The SECURITYLEVELVALUES and SELECTION_TYPEVALUES enums hold the
' byte codes that SmartQueryInstanceEditDataFormCodes turns into display text.
Imports System.CodeDom.Compiler
Imports Eltelix.DorveTec.WebAPI

Namespace EditForms.SmartQueryInstance

    ''' <summary>
    ''' A new instance is not empty. ALLOWEDITALL starts as True, SELECTION_TYPE as
    ''' Create_A_Dynamic_Selection and SECURITYLEVEL as All_Roles, and all three are written on save
    ''' even if nothing was ever loaded.
    ''' </summary>
    <GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class SmartQueryInstanceEditDataFormData
        Inherits Eltelix.DorveTec.WebAPI.EditFormData

        ''' <summary>
        ''' Passes Nothing to the base class as the record ID, so the instance is tied to no record.
        ''' </summary>
        Public Sub New()
            MyBase.New(Nothing)
        End Sub

        ''' <summary>
        ''' Reads request.RecordID first, so request must not be Nothing. Either reply or its
        ''' DataFormItem may be Nothing, in which case every default stays.
        ''' </summary>
        Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
            MyBase.New(request.RecordID)

            'Populate any data returned by the load request
            If (reply IsNot Nothing) _
                        AndAlso (reply.DataFormItem IsNot Nothing) Then
                SetValues(reply.DataFormItem)
            End If
        End Sub

        ''' <summary>
        ''' Builds the instance without a record ID. If dfi is Nothing, the defaults stay.
        ''' </summary>
        Public Sub New(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            MyBase.New()
            If (dfi IsNot Nothing) Then
                SetValues(dfi)
            End If
        End Sub

        ''' <summary>
        ''' Passes the XML text to the base class overload of SetValuesFromDataFormItem that takes a
        ''' String.
        ''' </summary>
        Public Sub New(ByVal dataFormItemXml As String)
            MyBase.New()
            SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

        Private _NAME As String
        Public Property NAME() As String
            Get
                Return _NAME
            End Get
            Set(ByVal value As String)
                _NAME = value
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

        Private _QUERYCATEGORYCODEID As Guid?
        Public Property QUERYCATEGORYCODEID() As Guid?
            Get
                Return _QUERYCATEGORYCODEID
            End Get
            Set(ByVal value As Guid?)
                _QUERYCATEGORYCODEID = value
            End Set
        End Property

        Private _FOLDERID As Guid?
        Public Property FOLDERID() As Guid?
            Get
                Return _FOLDERID
            End Get
            Set(ByVal value As Guid?)
                _FOLDERID = value
            End Set
        End Property
        Private _ISFAVORITE As Boolean?
        Public Property ISFAVORITE() As Boolean?
            Get
                Return _ISFAVORITE
            End Get
            Set(ByVal value As Boolean?)
                _ISFAVORITE = value
            End Set
        End Property
        Private _ISMOBILE As Boolean?
        Public Property ISMOBILE() As Boolean?
            Get
                Return _ISMOBILE
            End Get
            Set(ByVal value As Boolean?)
                _ISMOBILE = value
            End Set
        End Property
        ''' <summary>
        ''' Defaults to True, and it stays True when a loaded item has no ALLOWEDITALL key.
        ''' </summary>
        Private _ALLOWEDITALL As Boolean? = True
        Public Property ALLOWEDITALL() As Boolean?
            Get
                Return _ALLOWEDITALL
            End Get
            Set(ByVal value As Boolean?)
                _ALLOWEDITALL = value
            End Set
        End Property
        Private _CREATESELECTION As Boolean?
        Public Property CREATESELECTION() As Boolean?
            Get
                Return _CREATESELECTION
            End Get
            Set(ByVal value As Boolean?)
                _CREATESELECTION = value
            End Set
        End Property
        ''' <summary>
        ''' Because this is a non-nullable enum, it is never Nothing and is always saved. A loaded
        ''' byte of 1 becomes Create_A_Static_Selection.
        ''' </summary>
        Private _SELECTION_TYPE As SELECTION_TYPEVALUES = SELECTION_TYPEVALUES.Create_A_Dynamic_Selection
        Public Property SELECTION_TYPE() As SELECTION_TYPEVALUES
            Get
                Return _SELECTION_TYPE
            End Get
            Set(ByVal value As SELECTION_TYPEVALUES)
                _SELECTION_TYPE = value
            End Set
        End Property
        Private _SHOWINDESIGNER As Boolean?
        Public Property SHOWINDESIGNER() As Boolean?
            Get
                Return _SHOWINDESIGNER
            End Get
            Set(ByVal value As Boolean?)
                _SHOWINDESIGNER = value
            End Set
        End Property
        Private _SMARTQUERYDATAFORMITEM As String
        Public Property SMARTQUERYDATAFORMITEM() As String
            Get
                Return _SMARTQUERYDATAFORMITEM
            End Get
            Set(ByVal value As String)
                _SMARTQUERYDATAFORMITEM = value
            End Set
        End Property
        Private _SMARTQUERYID As Guid?
        Public Property SMARTQUERYID() As Guid?
            Get
                Return _SMARTQUERYID
            End Get
            Set(ByVal value As Guid?)
                _SMARTQUERYID = value
            End Set
        End Property
        Private _SELECTIONSETID As Guid?
        Public Property SELECTIONSETID() As Guid?
            Get
                Return _SELECTIONSETID
            End Get
            Set(ByVal value As Guid?)
                _SELECTIONSETID = value
            End Set
        End Property
        ''' <summary>
        ''' Holds one role row with NAME, SYSTEMROLEID and GRANTORDENY. NAME is read on load but not
        ''' written on save.
        ''' </summary>
        Public NotInheritable Class SYSTEMROLELIST_DATAITEM
            Private _NAME As String
            Public Property NAME() As String
                Get
                    Return _NAME
                End Get
                Set(ByVal value As String)
                    _NAME = value
                End Set
            End Property

            Private _SYSTEMROLEID As Guid?
            Public Property SYSTEMROLEID() As Guid?
                Get
                    Return _SYSTEMROLEID
                End Get
                Set(ByVal value As Guid?)
                    _SYSTEMROLEID = value
                End Set
            End Property
            ''' <summary>
            ''' These are the byte codes for GRANTORDENY. Loaded bytes are cast without a range
            ''' check, so a 3 would be kept as an enum value with no named member.
            ''' </summary>
            Public Enum GRANTORDENYVALUES
                [Denied] = 0
                [Granted] = 1
                [None] = 2
            End Enum
            ''' <summary>
            ''' Defaults to None (2). A row created in code and never loaded saves GRANTORDENY = 2.
            ''' </summary>
            Private _GRANTORDENY As GRANTORDENYVALUES = GRANTORDENYVALUES.None
            Public Property GRANTORDENY() As GRANTORDENYVALUES
                Get
                    Return _GRANTORDENY
                End Get
                Set(ByVal value As GRANTORDENYVALUES)
                    _GRANTORDENY = value
                End Set
            End Property
            ''' <summary>
            ''' Each field is assigned only when its lookup reports success, so keys missing from
            ''' the child item keep the row's defaults, such as GRANTORDENY None.
            ''' </summary>
            Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                Dim valueField As Object = Nothing
                Dim dataFormValueField As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing
                Dim retriever_NAME As String = Nothing
                'Assign Name  
                'This is a string type
                retriever_NAME = Nothing
                If (dfi.TryGetValueForPropertyAssignment("NAME", retriever_NAME) = True) Then
                    NAME = retriever_NAME
                End If
                Dim retriever_SYSTEMROLEID As System.Guid = Nothing
                If (dfi.TryGetValueForPropertyAssignment("SYSTEMROLEID", retriever_SYSTEMROLEID) = True) Then
                    SYSTEMROLEID = retriever_SYSTEMROLEID
                End If
                ' Assign GRANTORDENY
                Dim retriever_GRANTORDENY As [Byte] = Nothing
                If (dfi.TryGetValueForPropertyAssignment("GRANTORDENY", retriever_GRANTORDENY) = True) Then
                    GRANTORDENY = CType(retriever_GRANTORDENY, GRANTORDENYVALUES)
                End If
                Dim retriever_last_changed_date_utc As DateTime? = Nothing
            End Sub
            ''' <summary>
            ''' Writes only SYSTEMROLEID and GRANTORDENY. Changing NAME on a row therefore has no
            ''' effect on the saved item, and a role row is identified on save by its SYSTEMROLEID
            ''' alone.
            ''' </summary>
            Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
                Dim valueField As Object = Nothing

                'Build SYSTEMROLEID
                'This is a guid type
                valueField = SYSTEMROLEID
                dfi.SetValueIfNotNull("SYSTEMROLEID", valueField)

                'Build GRANTORDENY
                'This is an enumeration type
                valueField = GRANTORDENY
                dfi.SetValueIfNotNull("GRANTORDENY", valueField)

                Return dfi
            End Function
        End Class
        ''' <summary>
        ''' Stays Nothing until SetValues finds role rows. As a public field, it can also be
        ''' replaced directly by callers.
        ''' </summary>
        Public SYSTEMROLELIST As SYSTEMROLELIST_DATAITEM()
        Private _SITEID As Guid?
        Public Property SITEID() As Guid?
            Get
                Return _SITEID
            End Get
            Set(ByVal value As Guid?)
                _SITEID = value
            End Set
        End Property
        ''' <summary>
        ''' Defaults to All_Roles (0). Because the enum is non-nullable, it is sent on every save.
        ''' </summary>
        Private _SECURITYLEVEL As SECURITYLEVELVALUES = SECURITYLEVELVALUES.All_Roles
        Public Property SECURITYLEVEL() As SECURITYLEVELVALUES
            Get
                Return _SECURITYLEVEL
            End Get
            Set(ByVal value As SECURITYLEVELVALUES)
                _SECURITYLEVEL = value
            End Set
        End Property

        ''' <summary>
        ''' These byte codes match the order of the display lists in
        ''' SmartQueryInstanceEditDataFormCodes, so renumbering a member also shifts the text it
        ''' maps to.
        ''' </summary>
        Public Enum SECURITYLEVELVALUES
            [All_Roles] = 0
            [Selected_Roles] = 1
        End Enum
        Public Enum SELECTION_TYPEVALUES
            [Create_A_Dynamic_Selection] = 0
            [Create_A_Static_Selection] = 1
        End Enum

        Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
            Get
                Return SmartQueryInstanceEditDataForm.SpecId
            End Get
        End Property

        Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Return BuildDataFormItemForSave()
        End Function

        ''' <summary>
        ''' Follows the same pattern for every key: look it up, and overwrite the property only on
        ''' success. Keys absent from dfi leave earlier values in place. dfi must not be Nothing,
        ''' because it is dereferenced at once.
        ''' </summary>
        Friend Sub SetValues(ByVal dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            Dim valueField As Object = Nothing
            Dim dataFormValueField As Eltelix.DorveTec.XmlTypes.DataForms.DataFormFieldValue = Nothing

            'This is a string type
            Dim retriever_NAME As String = Nothing
            'Assign NAME  
            retriever_NAME = Nothing
            If (dfi.TryGetValueForPropertyAssignment("NAME", retriever_NAME) = True) Then
                Me.NAME = retriever_NAME
            End If

            'This is a string type
            Dim retriever_DESCRIPTION As String = Nothing
            'Assign DESCRIPTION  
            retriever_DESCRIPTION = Nothing
            If (dfi.TryGetValueForPropertyAssignment("DESCRIPTION", retriever_DESCRIPTION) = True) Then
                Me.DESCRIPTION = retriever_DESCRIPTION
            End If

            'This is a guid type
            Dim retriever_QUERYCATEGORYCODEID As System.Guid = Nothing
            'Assign QUERYCATEGORYCODEID  
            retriever_QUERYCATEGORYCODEID = Nothing
            If (dfi.TryGetValueForPropertyAssignment("QUERYCATEGORYCODEID", retriever_QUERYCATEGORYCODEID) = True) Then
                Me.QUERYCATEGORYCODEID = retriever_QUERYCATEGORYCODEID
            End If

            'This is a guid type
            Dim retriever_FOLDERID As System.Guid = Nothing
            'Assign FOLDERID  
            retriever_FOLDERID = Nothing
            If (dfi.TryGetValueForPropertyAssignment("FOLDERID", retriever_FOLDERID) = True) Then
                Me.FOLDERID = retriever_FOLDERID
            End If
            'Assign ISFAVORITE 
            Dim retriever_ISFAVORITE As Boolean = Nothing
            If (dfi.TryGetValueForPropertyAssignment("ISFAVORITE", retriever_ISFAVORITE) = True) Then
                Me.ISFAVORITE = retriever_ISFAVORITE
            End If
            'Assign ISMOBILE
            Dim retriever_ISMOBILE As Boolean = Nothing
            If (dfi.TryGetValueForPropertyAssignment("ISMOBILE", retriever_ISMOBILE) = True) Then
                Me.ISMOBILE = retriever_ISMOBILE
            End If
            'Assign ALLOWEDITALL
            Dim retriever_ALLOWEDITALL As Boolean = Nothing
            If (dfi.TryGetValueForPropertyAssignment("ALLOWEDITALL", retriever_ALLOWEDITALL) = True) Then
                Me.ALLOWEDITALL = retriever_ALLOWEDITALL
            End If
            'Assign CREATESELECTION
            Dim retriever_CREATESELECTION As Boolean = Nothing
            If (dfi.TryGetValueForPropertyAssignment("CREATESELECTION", retriever_CREATESELECTION) = True) Then
                Me.CREATESELECTION = retriever_CREATESELECTION
            End If
            ' Assign SELECTION_TYPE
            Dim retriever_SELECTION_TYPE As [Byte] = Nothing
            ' The byte is cast to the enum without a range check, so 0 becomes the dynamic
            ' selection and 1 the static one.
            If (dfi.TryGetValueForPropertyAssignment("SELECTION_TYPE", retriever_SELECTION_TYPE) = True) Then
                Me.SELECTION_TYPE = CType(retriever_SELECTION_TYPE, SELECTION_TYPEVALUES)
            End If
            'Assign SHOWINDESIGNER  
            Dim retriever_SHOWINDESIGNER As Boolean = Nothing
            If (dfi.TryGetValueForPropertyAssignment("SHOWINDESIGNER", retriever_SHOWINDESIGNER) = True) Then
                Me.SHOWINDESIGNER = retriever_SHOWINDESIGNER
            End If
            Dim retriever_SMARTQUERYDATAFORMITEM As String = Nothing
            If (dfi.TryGetValueForPropertyAssignment("SMARTQUERYDATAFORMITEM", retriever_SMARTQUERYDATAFORMITEM) = True) Then
                Me.SMARTQUERYDATAFORMITEM = retriever_SMARTQUERYDATAFORMITEM
            End If
            Dim retriever_SMARTQUERYID As Guid = Nothing
            If (dfi.TryGetValueForPropertyAssignment("SMARTQUERYID", retriever_SMARTQUERYID) = True) Then
                Me.SMARTQUERYID = retriever_SMARTQUERYID
            End If
            Dim retriever_SELECTIONSETID As Guid = Nothing
            If (dfi.TryGetValueForPropertyAssignment("SELECTIONSETID", retriever_SELECTIONSETID) = True) Then
                Me.SELECTIONSETID = retriever_SELECTIONSETID
            End If
            ' Assign SECURITYLEVEL
            Dim retriever_SECURITYLEVEL As [Byte] = Nothing
            ' Uses the same unchecked byte cast as SELECTION_TYPE: 0 becomes All_Roles and 1
            ' Selected_Roles.
            If (dfi.TryGetValueForPropertyAssignment("SECURITYLEVEL", retriever_SECURITYLEVEL) = True) Then
                Me.SECURITYLEVEL = CType(retriever_SECURITYLEVEL, SECURITYLEVELVALUES)
            End If

            ' Assign SYSTEMROLELIST
            valueField = Nothing
            dataFormValueField = Nothing
            ' The grid is rebuilt only when the entry exists, its value is neither Nothing nor
            ' DBNull, and its Items is not Nothing. Otherwise the previous SYSTEMROLELIST stays.
            ' No rows gives an empty array.
            If (dfi.TryGetValue("SYSTEMROLELIST", dataFormValueField) = True) Then
                If (dataFormValueField IsNot Nothing) Then
                    valueField = dataFormValueField.Value
                    If (valueField IsNot Nothing) AndAlso (valueField IsNot DBNull.Value) Then
                        ' Items is resolved by late binding on an Object, which compiles only with
                        ' Option Strict off. This file sets no Option Strict, so it relies on the
                        ' project setting.
                        valueField = valueField.Items
                        If (valueField IsNot Nothing) Then
                            Dim valueFieldArray As New List(Of SYSTEMROLELIST_DATAITEM)
                            ' Each element is cast to DataFormItem during the loop, so a row of
                            ' any other type throws InvalidCastException before SYSTEMROLELIST is
                            ' reassigned.
                            For Each item As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem In CType(valueField, System.Collections.IEnumerable)
                                Dim formDataItem As New SYSTEMROLELIST_DATAITEM()
                                formDataItem.SetValues(item)
                                valueFieldArray.Add(formDataItem)
                            Next
                            valueField = valueFieldArray.ToArray()
                            Me.SYSTEMROLELIST = CType(valueField, SYSTEMROLELIST_DATAITEM())
                        End If
                    End If
                End If
            End If
            'Assign SITEID  
            Dim retriever_SITEID As System.Guid = Nothing
            If (dfi.TryGetValueForPropertyAssignment("SITEID", retriever_SITEID) = True) Then
                Me.SITEID = retriever_SITEID
            End If
        End Sub

        ''' <summary>
        ''' Writes the same sixteen top-level keys that SetValues reads, in the same order, so
        ''' top-level values survive a round trip. Role rows still lose NAME, as their own save
        ''' method shows.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim dfi As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem()
            ' A single Object slot is reused. Nullable properties without a value box to Nothing,
            ' so unset GUIDs and Booleans reach SetValueIfNotNull as Nothing.
            Dim valueField As Object = Nothing

            'Build NAME
            'This is a string type
            valueField = Me.NAME
            dfi.SetValueIfNotNull("NAME", valueField)

            'Build DESCRIPTION
            'This is a string type
            valueField = Me.DESCRIPTION
            dfi.SetValueIfNotNull("DESCRIPTION", valueField)

            'Build QUERYCATEGORYCODEID
            'This is a guid type
            valueField = Me.QUERYCATEGORYCODEID
            dfi.SetValueIfNotNull("QUERYCATEGORYCODEID", valueField)

            'Build FOLDERID
            'This is a guid type
            valueField = Me.FOLDERID
            dfi.SetValueIfNotNull("FOLDERID", valueField)

            'Build ISFAVORITE
            'This is a boolean type
            valueField = Me.ISFAVORITE
            dfi.SetValueIfNotNull("ISFAVORITE", valueField)

            'Build ISMOBILE
            'This is a boolean type
            valueField = Me.ISMOBILE
            dfi.SetValueIfNotNull("ISMOBILE", valueField)

            'Build ALLOWEDITALL
            'This is a boolean type
            valueField = Me.ALLOWEDITALL
            dfi.SetValueIfNotNull("ALLOWEDITALL", valueField)

            'Build CREATESELECTION
            'This is a boolean type
            valueField = Me.CREATESELECTION
            dfi.SetValueIfNotNull("CREATESELECTION", valueField)

            'Build SELECTION_TYPE
            'This is an enumeration type
            valueField = Me.SELECTION_TYPE
            dfi.SetValueIfNotNull("SELECTION_TYPE", valueField)

            'Build SHOWINDESIGNER
            'This is a boolean type
            valueField = Me.SHOWINDESIGNER
            dfi.SetValueIfNotNull("SHOWINDESIGNER", valueField)

            'Build SMARTQUERYDATAFORMITEM
            valueField = Me.SMARTQUERYDATAFORMITEM
            dfi.SetValueIfNotNull("SMARTQUERYDATAFORMITEM", valueField)

            'Build SMARTQUERYID
            'This is a guid type
            valueField = Me.SMARTQUERYID
            dfi.SetValueIfNotNull("SMARTQUERYID", valueField)

            'Build SELECTIONSETID
            'This is a guid type
            valueField = Me.SELECTIONSETID
            dfi.SetValueIfNotNull("SELECTIONSETID", valueField)
            'Build SECURITYLEVEL
            'This is an enumeration type
            valueField = Me.SECURITYLEVEL
            ' A boxed enum is never Nothing, so SECURITYLEVEL, like SELECTION_TYPE, is written on
            ' every save.
            dfi.SetValueIfNotNull("SECURITYLEVEL", valueField)
            'Build SYSTEMROLELIST
            'This is a table type
            valueField = Me.SYSTEMROLELIST
            ' Converts each role row into its own DataFormItem and gathers the results into an
            ' array. A Nothing SYSTEMROLELIST passes through as Nothing, and a Nothing row inside
            ' the array would throw NullReferenceException on the call.
            If (valueField IsNot Nothing) AndAlso (valueField IsNot DBNull.Value) Then
                Dim itemArray As New List(Of Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                For Each formDataItem As SYSTEMROLELIST_DATAITEM In CType(valueField, System.Collections.IEnumerable)
                    Dim df As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem = formDataItem.BuildDataFormItemForSave
                    itemArray.Add(df)
                Next
                valueField = itemArray.ToArray()
            End If
            dfi.SetValueIfNotNull("SYSTEMROLELIST", valueField)

            'Build SITEID
            'This is a guid type
            valueField = Me.SITEID
            dfi.SetValueIfNotNull("SITEID", valueField)

            Return dfi
        End Function

        ''' <summary>
        ''' Goes straight to SetValues without the Nothing check that the DataFormItem constructor
        ''' performs, so a Nothing argument here throws.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            SetValues(dataFormItem)
        End Sub

    End Class

End Namespace
