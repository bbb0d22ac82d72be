' Loads and saves the edit form for a workflow state: a name, three optional flags and a list of
' role permissions. BatchWorkflowStateEditForm builds a load request for SpecId and fetches a
' BatchWorkflowStateEditFormData through DataFormServices.GetFormData. SetValues reads the scalar
' fields and turns the PERMISSIONS collection field into an array of nested PERMISSIONS_DATAITEM
' objects, each filling itself through its own SetValues. BuildDataFormItemForSave reverses this,
' asking each permission for its own DataFormItem. Each permission stores its grant-or-deny choice
' as the GRANTORDENYVALUES enum and converts it from either text or a number on load.
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.WebAPI.ServiceProxy
Imports bbxt = Eltelix.DorveTec.XmlTypes

Namespace EditForms.BatchWorkflowState

    ''' <remarks>This class is used to reference the DataForm spec ID and request methods for this EditForm type.</remarks>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class BatchWorkflowStateEditForm

        ''' <summary>
        ''' The class only holds the form ID and request helpers, so instances are blocked.
        ''' </summary>
        Private Sub New()
        End Sub

        Private Shared ReadOnly _specId As Guid

        Public Shared ReadOnly Property SpecId As Guid
            Get
                Return _specId
            End Get
        End Property

        Public Shared Function CreateLoadRequest(provider As DorveTecWebServiceProvider) As DataFormLoadRequest
            Return DataFormServices.CreateDataFormLoadRequest(provider, _specId)
        End Function

        ''' <summary>
        ''' Sets RecordID on a new request and delegates, so both LoadData overloads share one
        ''' fetch.
        ''' </summary>
        Public Shared Function LoadData(provider As DorveTecWebServiceProvider, recordID As String) As BatchWorkflowStateEditFormData
            Dim request As DataFormLoadRequest = CreateLoadRequest(provider)
            request.RecordID = recordID
            Return LoadData(provider, request)
        End Function

        Public Shared Function LoadData(provider As DorveTecWebServiceProvider, request As DataFormLoadRequest) As BatchWorkflowStateEditFormData
            Return DataFormServices.GetFormData(Of BatchWorkflowStateEditFormData)(provider, request)
        End Function

    End Class

    ''' <remarks>This class defines the data for retrieving and saving items of this EditForm in its default state.</remarks>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class BatchWorkflowStateEditFormData
        Inherits EditFormData

        Public Sub New()
            MyBase.New(Nothing)
        End Sub

        ''' <summary>
        ''' A Nothing request throws before the reply is checked. Without a reply item, PERMISSIONS
        ''' stays Nothing and the flags stay unset.
        ''' </summary>
        Friend Sub New(reply As DataFormLoadReply, request As DataFormLoadRequest)
            MyBase.New(request.RecordID)
            If Not (reply Is Nothing) AndAlso Not (reply.DataFormItem Is Nothing) Then Me.SetValues(reply.DataFormItem)
        End Sub

        Public Sub New(dfi As bbxt.DataForms.DataFormItem)
            If Not (dfi Is Nothing) Then Me.SetValues(dfi)
        End Sub

        Public Sub New(dataFormItemXml As String)
            Me.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub

        Public Property NAME As String

        ''' <summary>
        ''' Nullable lets an unset flag be told apart from False; an unset flag boxes to Nothing on
        ''' save.
        ''' </summary>
        Public Property ALLOWCOMMIT As Nullable(Of Boolean)

        Public Property ISINITIALSTATE As Nullable(Of Boolean)

        Public Property ALLOWEDIT As Nullable(Of Boolean)

        ''' <summary>
        ''' A public field, not a property. Nothing means no permission list was loaded or set,
        ''' while an empty array means a list with no entries.
        ''' </summary>
        Public PERMISSIONS As PERMISSIONS_DATAITEM()

        Public Overrides ReadOnly Property DataFormInstanceID As Guid
            Get
                Return BatchWorkflowStateEditForm.SpecId
            End Get
        End Property
        Public Overrides Function ToDataFormItem() As bbxt.DataForms.DataFormItem
            Return BuildDataFormItemForSave()
        End Function

        Friend Sub SetValues(dfi As bbxt.DataForms.DataFormItem)
            Dim v As Object = Nothing
            Dim f As bbxt.DataForms.DataFormFieldValue = Nothing

            Dim TEMP_NAME As String = Nothing
            If dfi.TryGetValueForPropertyAssignment("NAME", TEMP_NAME) Then NAME = TEMP_NAME

            Dim TEMP_ALLOWCOMMIT As Boolean = Nothing
            If dfi.TryGetValueForPropertyAssignment("ALLOWCOMMIT", TEMP_ALLOWCOMMIT) Then ALLOWCOMMIT = TEMP_ALLOWCOMMIT

            Dim TEMP_ISINITIALSTATE As Boolean = Nothing
            If dfi.TryGetValueForPropertyAssignment("ISINITIALSTATE", TEMP_ISINITIALSTATE) Then ISINITIALSTATE = TEMP_ISINITIALSTATE

            Dim TEMP_ALLOWEDIT As Boolean = Nothing
            If dfi.TryGetValueForPropertyAssignment("ALLOWEDIT", TEMP_ALLOWEDIT) Then ALLOWEDIT = TEMP_ALLOWEDIT

            v = Nothing
            f = Nothing
            ' PERMISSIONS is a collection, so it is read as a raw DataFormFieldValue rather than
            ' through TryGetValueForPropertyAssignment. A missing field, a Nothing entry, or a
            ' Nothing or DBNull value each leave PERMISSIONS unchanged.
            If dfi.TryGetValue("PERMISSIONS", f) Then
                If Not (f Is Nothing) Then
                    v = f.Value
                    If v IsNot Nothing AndAlso v IsNot System.DBNull.Value Then
                        ' v is an Object, so Items is resolved at run time, and a value without an
                        ' Items member throws MissingMemberException.
                        v = v.Items
                        If Not (v Is Nothing) Then
                            Dim _newList As New List(Of PERMISSIONS_DATAITEM)
                            ' Each element must be a DataFormItem or the loop throws
                            ' InvalidCastException. Order is kept: an Items collection with two
                            ' entries becomes a two-element array in the same order, and an empty
                            ' collection gives an empty array, not Nothing.
                            For Each _df As bbxt.DataForms.DataFormItem In CType((DirectCast(v, System.Collections.IEnumerable)), System.Collections.IEnumerable)
                                Dim _i As New PERMISSIONS_DATAITEM
                                _i.SetValues(_df)
                                _newList.Add(_i)
                            Next
                            v = _newList.ToArray()
                            Me.PERMISSIONS = DirectCast(v, PERMISSIONS_DATAITEM())
                        End If
                    End If
                End If
            End If

        End Sub

        Private Function BuildDataFormItemForSave() As bbxt.DataForms.DataFormItem
            Dim dfi As New bbxt.DataForms.DataFormItem
            Dim v As Object = Nothing

            v = NAME
            dfi.SetValueIfNotNull("NAME", v)

            v = ALLOWCOMMIT
            dfi.SetValueIfNotNull("ALLOWCOMMIT", v)

            v = ISINITIALSTATE
            dfi.SetValueIfNotNull("ISINITIALSTATE", v)

            v = ALLOWEDIT
            dfi.SetValueIfNotNull("ALLOWEDIT", v)

            ' The array is walked as IEnumerable to mirror the load, and a Nothing element would
            ' throw NullReferenceException at its build call. When PERMISSIONS is Nothing, the
            ' conversion is skipped and Nothing reaches SetValueIfNotNull.
            v = PERMISSIONS
            If Not (v Is Nothing) AndAlso v IsNot DBNull.Value Then
                Dim _newList As New List(Of bbxt.DataForms.DataFormItem)
                For Each _i As PERMISSIONS_DATAITEM In CType((DirectCast(v, System.Collections.IEnumerable)), System.Collections.IEnumerable)
                    Dim _df As bbxt.DataForms.DataFormItem = _i.BuildDataFormItemForSave()
                    _newList.Add(_df)
                Next
                v = _newList.ToArray()
            End If
            dfi.SetValueIfNotNull("PERMISSIONS", v)

            Return dfi
        End Function

        Public Overrides Sub SetValuesFromDataFormItem(dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            Me.SetValues(dataFormItem)
        End Sub

        ''' <summary>
        ''' One permission row. Its SetValues and BuildDataFormItemForSave are Friend and are called
        ''' from the outer form's load and save.
        ''' </summary>
        Public NotInheritable Class PERMISSIONS_DATAITEM

            Public Sub New()
            End Sub

            Public Property ID As Nullable(Of Guid)

            Public Property SYSTEMROLEID As Nullable(Of Guid)

            Public Property NAME As String

            ''' <summary>
            ''' Not Nullable, so a new item holds Denied (0) until a value is loaded.
            ''' </summary>
            Public Property GRANTORDENY As GRANTORDENYVALUES

            Friend Sub SetValues(dfi As bbxt.DataForms.DataFormItem)
                Dim v As Object = Nothing
                Dim f As bbxt.DataForms.DataFormFieldValue = Nothing

                Dim TEMP_ID As Guid = Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("ID", TEMP_ID) Then ID = TEMP_ID

                Dim TEMP_SYSTEMROLEID As Guid = Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("SYSTEMROLEID", TEMP_SYSTEMROLEID) Then SYSTEMROLEID = TEMP_SYSTEMROLEID

                Dim TEMP_NAME As String = Nothing
                If dfi.TryGetValueForPropertyAssignment("NAME", TEMP_NAME) Then NAME = TEMP_NAME

                v = Nothing
                f = Nothing
                ' GRANTORDENY is read raw because it may arrive as text or as a number. A missing
                ' field, or a Nothing or DBNull value, keeps the current value.
                If dfi.TryGetValue("GRANTORDENY", f) Then
                    If f IsNot Nothing Then
                        v = f.Value
                        If v IsNot Nothing AndAlso v IsNot System.DBNull.Value Then
                            ' A string is parsed as either a member name or a number, so both
                            ' "Granted" and "1" become Granted.
                            If TypeOf v Is String Then
                                ' Parsing does not check that a number is defined, so a value
                                ' such as "5" is kept as an undefined member.
                                Me.GRANTORDENY = DirectCast([Enum].Parse(GetType(GRANTORDENYVALUES), CStr(v)), GRANTORDENYVALUES)
                            Else
                                ' CInt accepts numeric values and rounds fractions to the nearest
                                ' even integer. So 1.0 becomes Granted and 1.5 becomes 2 (Value2);
                                ' the cast does not check that the result is a defined member.
                                Me.GRANTORDENY = CType(CInt(v), GRANTORDENYVALUES)
                            End If
                        End If
                    End If
                End If

            End Sub

            ''' <summary>
            ''' Writes ID, SYSTEMROLEID and GRANTORDENY; NAME is read on load but not written here.
            ''' Unset Nullable IDs box to Nothing, while the boxed enum never does, so GRANTORDENY
            ''' is always included, as Denied when never set.
            ''' </summary>
            Friend Function BuildDataFormItemForSave() As bbxt.DataForms.DataFormItem
                Dim dfi As New bbxt.DataForms.DataFormItem
                Dim v As Object = Nothing

                v = ID
                dfi.SetValueIfNotNull("ID", v)

                v = SYSTEMROLEID
                dfi.SetValueIfNotNull("SYSTEMROLEID", v)

                v = GRANTORDENY
                dfi.SetValueIfNotNull("GRANTORDENY", v)

                Return dfi
            End Function

            ''' <summary>
            ''' Backed by Integer, which matches the CInt conversion used when loading a numeric
            ''' value.
            ''' </summary>
            Public Enum GRANTORDENYVALUES As Integer

                [Value2] = 2

                [Granted] = 1

                [Denied] = 0

            End Enum

        End Class

    End Class
End Namespace
