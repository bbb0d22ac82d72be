' Holds the fields of the smart query instance add form and converts them to and from a
' DataFormItem, the key/value structure the web API exchanges. Loading runs through SetValues,
' reached from the constructors or from SetValuesFromDataFormItem, which copies each key the item
' supplies into its property. Saving runs through ToDataFormItem, which builds a fresh item from
' the current properties. The nested SYSTEMROLELIST_DATAITEM does the same for each row of the
' role list, so the outer class calls into it on both paths. Enum fields travel as bytes and are
' cast back to the nested enums on load.
Option Strict Off

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace AddForms.SmartQueryInstance
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
    Public NotInheritable Class SmartQueryInstanceAddDataFormData
        Inherits Eltelix.DorveTec.WebAPI.AddFormData
        
        Private _NAME As String
        
        Private _DESCRIPTION As String
        
        Private _QUERYCATEGORYCODEID As System.Nullable(Of System.Guid)
        
        Private _FOLDERID As System.Nullable(Of System.Guid)
        
        Private _ISFAVORITE As System.Nullable(Of Boolean)
        
        Private _ISMOBILE As System.Nullable(Of Boolean)
        
        ''' <summary>
        ''' Starts as True, so a loaded item with no ALLOWEDITALL entry leaves it True rather than
        ''' Nothing.
        ''' </summary>
        Private _ALLOWEDITALL As System.Nullable(Of Boolean) = CType(true,Boolean)
        
        Private _CREATESELECTION As System.Nullable(Of Boolean)
        
        ''' <summary>
        ''' Defaults to the dynamic choice (0) and keeps it unless a loaded item supplies a
        ''' SELECTION_TYPE byte.
        ''' </summary>
        Private _SELECTION_TYPE As SELECTION_TYPEVALUES = SELECTION_TYPEVALUES.Create_A_Dynamic_Selection
        
        Private _SHOWINDESIGNER As System.Nullable(Of Boolean)
        
        Private _SMARTQUERYDATAFORMITEM As String
        
        ''' <summary>
        ''' Defaults to All_Roles (0) until a loaded SECURITYLEVEL byte replaces it.
        ''' </summary>
        Private _SECURITYLEVEL As SECURITYLEVELVALUES = SECURITYLEVELVALUES.All_Roles
        
        ''' <summary>
        ''' A public array field, not a property. It stays Nothing until it is assigned or until
        ''' SetValues finds a non-null role list. On save, each element is written out through its
        ''' own BuildDataFormItemForSave.
        ''' </summary>
        Public SYSTEMROLELIST() As SYSTEMROLELIST_DATAITEM
        
        Private _SITEID As System.Nullable(Of System.Guid)
        
        ''' <summary>
        ''' Leaves every field at its declared default.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Used on the load path: a missing reply, or a reply with no DataFormItem, yields an
        ''' object that holds only the field defaults.
        ''' </summary>
        Friend Sub New(ByVal reply As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadReply, ByVal request As Eltelix.DorveTec.WebAPI.ServiceProxy.DataFormLoadRequest)
            MyBase.New
            If ((Not (reply) Is Nothing)  _
                        AndAlso (Not (reply.DataFormItem) Is Nothing)) Then
                Me.SetValues(reply.DataFormItem)
            End If
        End Sub
        
        Public Sub New(ByVal dfi As DataFormItem)
            MyBase.New
            Me.SetValues(dfi)
        End Sub
        
        ''' <summary>
        ''' Hands the raw XML to the base class's string overload instead of parsing it here.
        ''' </summary>
        Public Sub New(ByVal dataFormItemXml As String)
            MyBase.New
            MyBase.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub
        
        Public Property NAME() As String
            Get
                Return Me._NAME
            End Get
            Set
                Me._NAME = value
            End Set
        End Property
        
        Public Property DESCRIPTION() As String
            Get
                Return Me._DESCRIPTION
            End Get
            Set
                Me._DESCRIPTION = value
            End Set
        End Property
        
        Public Property QUERYCATEGORYCODEID() As System.Nullable(Of System.Guid)
            Get
                Return Me._QUERYCATEGORYCODEID
            End Get
            Set
                Me._QUERYCATEGORYCODEID = value
            End Set
        End Property
        
        Public Property FOLDERID() As System.Nullable(Of System.Guid)
            Get
                Return Me._FOLDERID
            End Get
            Set
                Me._FOLDERID = value
            End Set
        End Property
        
        Public Property ISFAVORITE() As System.Nullable(Of Boolean)
            Get
                Return Me._ISFAVORITE
            End Get
            Set
                Me._ISFAVORITE = value
            End Set
        End Property
        
        Public Property ISMOBILE() As System.Nullable(Of Boolean)
            Get
                Return Me._ISMOBILE
            End Get
            Set
                Me._ISMOBILE = value
            End Set
        End Property
        
        Public Property ALLOWEDITALL() As System.Nullable(Of Boolean)
            Get
                Return Me._ALLOWEDITALL
            End Get
            Set
                Me._ALLOWEDITALL = value
            End Set
        End Property
        
        Public Property CREATESELECTION() As System.Nullable(Of Boolean)
            Get
                Return Me._CREATESELECTION
            End Get
            Set
                Me._CREATESELECTION = value
            End Set
        End Property
        
        Public Property SELECTION_TYPE() As SELECTION_TYPEVALUES
            Get
                Return Me._SELECTION_TYPE
            End Get
            Set
                Me._SELECTION_TYPE = value
            End Set
        End Property
        
        Public Property SHOWINDESIGNER() As System.Nullable(Of Boolean)
            Get
                Return Me._SHOWINDESIGNER
            End Get
            Set
                Me._SHOWINDESIGNER = value
            End Set
        End Property
        
        Public Property SMARTQUERYDATAFORMITEM() As String
            Get
                Return Me._SMARTQUERYDATAFORMITEM
            End Get
            Set
                Me._SMARTQUERYDATAFORMITEM = value
            End Set
        End Property
        
        Public Property SECURITYLEVEL() As SECURITYLEVELVALUES
            Get
                Return Me._SECURITYLEVEL
            End Get
            Set
                Me._SECURITYLEVEL = value
            End Set
        End Property
        
        Public Property SITEID() As System.Nullable(Of System.Guid)
            Get
                Return Me._SITEID
            End Get
            Set
                Me._SITEID = value
            End Set
        End Property
        
        ''' <summary>
        ''' Returns the spec id of the matching form class rather than a value stored on the
        ''' instance, so every instance reports the same id.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
            Get
                Return SmartQueryInstanceAddDataForm.SpecId
            End Get
        End Property
        
        ''' <summary>
        ''' Each call builds a new DataFormItem from the current property values; nothing is cached
        ''' between calls.
        ''' </summary>
        Public Overrides Function ToDataFormItem() As DataFormItem
            Return Me.BuildDataFormItemForSave
        End Function
        
        ''' <summary>
        ''' Copies only the keys that the item supplies. A failed lookup leaves its property
        ''' untouched, so defaults and earlier values survive. A null item returns at once with no
        ''' change.
        ''' </summary>
        Friend Overloads Sub SetValues(ByVal dfi As DataFormItem)
            If (dfi Is Nothing) Then
                Return
            End If
            Dim objValue As Object = Nothing
            Dim objField As DataFormFieldValue = Nothing
            Dim strValue As String = Nothing
            Dim guidValue As System.Guid
            Dim boolValue As Boolean
            Dim byteValue As Byte
            Dim dfiNetValue As Object
            Dim dtValue As System.Nullable(Of Date)
            ' Each scratch local is reset before its lookup so that a value from the previous
            ' field cannot carry into this one.
            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("NAME", strValue) Then
                Me.NAME = strValue
            End If
            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", strValue) Then
                Me.DESCRIPTION = strValue
            End If
            guidValue = System.Guid.Empty
            ' A successful lookup stores a Guid into the nullable property, so afterwards the
            ' property has a value. A failed lookup leaves it as it was.
            If dfi.TryGetValueForPropertyAssignment("QUERYCATEGORYCODEID", guidValue) Then
                Me.QUERYCATEGORYCODEID = guidValue
            End If
            guidValue = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("FOLDERID", guidValue) Then
                Me.FOLDERID = guidValue
            End If
            boolValue = false
            If dfi.TryGetValueForPropertyAssignment("ISFAVORITE", boolValue) Then
                Me.ISFAVORITE = boolValue
            End If
            boolValue = false
            If dfi.TryGetValueForPropertyAssignment("ISMOBILE", boolValue) Then
                Me.ISMOBILE = boolValue
            End If
            boolValue = false
            ' Example: if the item has no ALLOWEDITALL key, the property keeps its default True;
            ' if the item holds False, the property becomes False.
            If dfi.TryGetValueForPropertyAssignment("ALLOWEDITALL", boolValue) Then
                Me.ALLOWEDITALL = boolValue
            End If
            boolValue = false
            If dfi.TryGetValueForPropertyAssignment("CREATESELECTION", boolValue) Then
                Me.CREATESELECTION = boolValue
            End If
            byteValue = 0
            ' Read as a byte and cast: 1 gives Create_A_Static_Selection and 0 gives the dynamic
            ' choice. The cast does not check range, so a byte such as 5 is stored as an unnamed
            ' enum value.
            If dfi.TryGetValueForPropertyAssignment("SELECTION_TYPE", byteValue) Then
                Me.SELECTION_TYPE = CType(byteValue,SELECTION_TYPEVALUES)
            End If
            boolValue = false
            If dfi.TryGetValueForPropertyAssignment("SHOWINDESIGNER", boolValue) Then
                Me.SHOWINDESIGNER = boolValue
            End If
            strValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("SMARTQUERYDATAFORMITEM", strValue) Then
                Me.SMARTQUERYDATAFORMITEM = strValue
            End If
            byteValue = 0
            If dfi.TryGetValueForPropertyAssignment("SECURITYLEVEL", byteValue) Then
                Me.SECURITYLEVEL = CType(byteValue,SECURITYLEVELVALUES)
            End If
            dfiNetValue = Nothing
            objField = Nothing
            ' The role list is a nested collection, so it is read as a raw field value rather than
            ' through the typed lookup used for the scalar keys.
            If dfi.TryGetValue("SYSTEMROLELIST", objField) Then
                If (Not (objField) Is Nothing) Then
                    dfiNetValue = objField.Value
                    ' A DBNull or Nothing value leaves SYSTEMROLELIST unchanged, and so does a
                    ' missing Items list below.
                    If ((Not (dfiNetValue) Is Nothing)  _
                                AndAlso (Not (dfiNetValue) Is System.DBNull.Value)) Then
                        ' Items is resolved at run time, because dfiNetValue is typed Object and
                        ' Option Strict Off allows this late-bound call.
                        dfiNetValue = dfiNetValue.Items
                        If (Not (dfiNetValue) Is Nothing) Then
                            Dim list As System.Collections.Generic.List(Of SYSTEMROLELIST_DATAITEM) = New System.Collections.Generic.List(Of SYSTEMROLELIST_DATAITEM)
                            ' Each element is converted to DataFormItem as the loop runs, then
                            ' handed to a new row object. Rows keep the source order, so two items
                            ' in produce a two-element array in the same order.
                            For Each itemDfi As DataFormItem In DirectCast(dfiNetValue,System.Collections.IEnumerable)
                                Dim item As SYSTEMROLELIST_DATAITEM = New SYSTEMROLELIST_DATAITEM
                                item.SetValues(itemDfi)
                                list.Add(item)
                            Next
                            dfiNetValue = list.ToArray
                            ' The property is replaced as a whole, not merged with any rows it
                            ' already held.
                            Me.SYSTEMROLELIST = CType(dfiNetValue,SYSTEMROLELIST_DATAITEM())
                        End If
                    End If
                End If
            End If
            guidValue = System.Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("SITEID", guidValue) Then
                Me.SITEID = guidValue
            End If
        End Sub
        
        ''' <summary>
        ''' Writes every field into a fresh item in declaration order. A nullable field with no
        ''' value boxes to Nothing, so that is what SetValueIfNotNull receives for it. Enum fields
        ''' box to their numeric value and are never Nothing.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As DataFormItem
            Dim dfi As DataFormItem = New DataFormItem
            Dim objValue As Object = Nothing
            objValue = Me.NAME
            dfi.SetValueIfNotNull("NAME", objValue)
            objValue = Me.DESCRIPTION
            dfi.SetValueIfNotNull("DESCRIPTION", objValue)
            objValue = Me.QUERYCATEGORYCODEID
            dfi.SetValueIfNotNull("QUERYCATEGORYCODEID", objValue)
            objValue = Me.FOLDERID
            dfi.SetValueIfNotNull("FOLDERID", objValue)
            objValue = Me.ISFAVORITE
            dfi.SetValueIfNotNull("ISFAVORITE", objValue)
            objValue = Me.ISMOBILE
            dfi.SetValueIfNotNull("ISMOBILE", objValue)
            objValue = Me.ALLOWEDITALL
            dfi.SetValueIfNotNull("ALLOWEDITALL", objValue)
            objValue = Me.CREATESELECTION
            dfi.SetValueIfNotNull("CREATESELECTION", objValue)
            objValue = Me.SELECTION_TYPE
            dfi.SetValueIfNotNull("SELECTION_TYPE", objValue)
            objValue = Me.SHOWINDESIGNER
            dfi.SetValueIfNotNull("SHOWINDESIGNER", objValue)
            objValue = Me.SMARTQUERYDATAFORMITEM
            dfi.SetValueIfNotNull("SMARTQUERYDATAFORMITEM", objValue)
            objValue = Me.SECURITYLEVEL
            dfi.SetValueIfNotNull("SECURITYLEVEL", objValue)
            objValue = Me.SYSTEMROLELIST
            ' Only a non-null list is converted; otherwise objValue stays Nothing and is passed on
            ' as such.
            If Not (objValue Is Nothing)  _
                        AndAlso Not (objValue Is System.DBNull.Value) Then
                Dim items As System.Collections.Generic.List(Of DataFormItem) = New System.Collections.Generic.List(Of DataFormItem)
                Dim itemDataObject As SYSTEMROLELIST_DATAITEM
                Dim itemDfi As DataFormItem
                ' objValue is typed Object, so this loop enumerates it late-bound. A Nothing
                ' element would fail at its BuildDataFormItemForSave call.
                For Each itemDataObject In objValue
                    itemDfi = itemDataObject.BuildDataFormItemForSave
                    items.Add(itemDfi)
                Next
                ' Replaces the typed row array in objValue with an array of DataFormItem, one per
                ' row and in the same order.
                objValue = items.ToArray
            End If
            dfi.SetValueIfNotNull("SYSTEMROLELIST", objValue)
            objValue = Me.SITEID
            dfi.SetValueIfNotNull("SITEID", objValue)
            Return dfi
        End Function
        
        ''' <summary>
        ''' Routes the base class's item-based entry point to the same SetValues that the
        ''' constructors use.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
            Me.SetValues(dataFormItem)
        End Sub
        
        ''' <summary>
        ''' One row of the role list, holding a role id, a name and a grant-or-deny choice. The
        ''' outer class's load and save paths convert it to and from its own DataFormItem.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
        Public NotInheritable Class SYSTEMROLELIST_DATAITEM
            
            Private _NAME As String
            
            Private _SYSTEMROLEID As System.Nullable(Of System.Guid)
            
            ''' <summary>
            ''' Defaults to None (2), which is kept when a loaded row has no GRANTORDENY entry.
            ''' </summary>
            Private _GRANTORDENY As GRANTORDENYVALUES = GRANTORDENYVALUES.None
            
            Public Property NAME() As String
                Get
                    Return Me._NAME
                End Get
                Set
                    Me._NAME = value
                End Set
            End Property
            
            Public Property SYSTEMROLEID() As System.Nullable(Of System.Guid)
                Get
                    Return Me._SYSTEMROLEID
                End Get
                Set
                    Me._SYSTEMROLEID = value
                End Set
            End Property
            
            Public Property GRANTORDENY() As GRANTORDENYVALUES
                Get
                    Return Me._GRANTORDENY
                End Get
                Set
                    Me._GRANTORDENY = value
                End Set
            End Property
            
            ''' <summary>
            ''' Uses the same per-key copying as the outer SetValues: absent keys leave their
            ''' properties as they were.
            ''' </summary>
            Friend Sub SetValues(ByVal dfi As DataFormItem)
                Dim objValue As Object = Nothing
                Dim objField As DataFormFieldValue = Nothing
                Dim strValue As String = Nothing
                Dim guidValue As System.Guid
                Dim boolValue As Boolean
                Dim byteValue As Byte
                Dim dtValue As System.Nullable(Of Date)
                strValue = Nothing
                If dfi.TryGetValueForPropertyAssignment("NAME", strValue) Then
                    Me.NAME = strValue
                End If
                guidValue = System.Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("SYSTEMROLEID", guidValue) Then
                    Me.SYSTEMROLEID = guidValue
                End If
                byteValue = 0
                ' Example: a byte of 1 becomes Granted and 0 becomes Denied; the cast does not
                ' check range.
                If dfi.TryGetValueForPropertyAssignment("GRANTORDENY", byteValue) Then
                    Me.GRANTORDENY = CType(byteValue,GRANTORDENYVALUES)
                End If
            End Sub
            
            ''' <summary>
            ''' Writes the row's role id and grant-or-deny value into a fresh item. GRANTORDENY is
            ''' an enum, so it is always passed with a value.
            ''' </summary>
            Friend Function BuildDataFormItemForSave() As DataFormItem
                Dim dfi As DataFormItem = New DataFormItem
                Dim objValue As Object = Nothing
                objValue = Me.SYSTEMROLEID
                dfi.SetValueIfNotNull("SYSTEMROLEID", objValue)
                objValue = Me.GRANTORDENY
                dfi.SetValueIfNotNull("GRANTORDENY", objValue)
                Return dfi
            End Function
            
            <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
            Public Enum GRANTORDENYVALUES
                
                Denied = 0
                
                Granted = 1
                
                None = 2
            End Enum
        End Class
        
        ''' <summary>
        ''' Stored and loaded as a byte, so these numeric values are what travel in the
        ''' DataFormItem.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
        Public Enum SECURITYLEVELVALUES
            
            All_Roles = 0
            
            Selected_Roles = 1
        End Enum
        
        <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")>  _
        Public Enum SELECTION_TYPEVALUES
            
            Create_A_Dynamic_Selection = 0
            
            Create_A_Static_Selection = 1
        End Enum
    End Class
End Namespace
