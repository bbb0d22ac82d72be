' Holds the values of the smart field edit form and converts them to and from the DataFormItem
' used by the web API. The constructors that take a reply or a DataFormItem, and the
' SetValuesFromDataFormItem override, all pass the item to SetValues. SetValues copies each key
' that is present into a property. It also rebuilds the two grid arrays, SMARTFIELDVALUEGROUPS and
' SITESSELECTED, by handing each child DataFormItem to a nested item class. ToDataFormItem goes
' the other way through BuildDataFormItemForSave, which writes only some of the fields and turns
' each grid row back into a child DataFormItem. The instance keeps no state beyond its own fields,
' so load and save can be called in any order.
Option Explicit On

Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms
Imports Eltelix.DorveTec.WebAPI.ServiceProxy

Namespace EditForms.SmartField

    ''' <summary>
    ''' Most scalars are Nullable or String, so a key that never arrives can stay Nothing.
    ''' DATEVALUEGROUPUNITCODE is the exception because it is a plain enum. The two grids are public
    ''' array fields rather than properties, and SetValues replaces each one wholesale instead of
    ''' merging rows.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class SmartFieldEditFormData
        Inherits EditFormData


        'Fields in the form
        Private _DISPLAYNAME As String
        Private _NAME As String
        Private _DESCRIPTION As String
        Private _SMARTFIELDDATAFORMITEM As String
        ''' <summary>
        ''' Starts as False rather than Nothing. A fresh instance that never loads data still sends
        ''' USEVALUEGROUP = False on save, and a lookup that finds nothing leaves this False in
        ''' place.
        ''' </summary>
        Private _USEVALUEGROUP As Global.System.Nullable(Of Boolean) = CType(False, Boolean)
        Private _SMARTFIELDCATALOGID As Global.System.Nullable(Of Guid)
        ''' <summary>
        ''' Stays Nothing until SetValues finds value-group rows. Any code may also assign it
        ''' directly, because it is a public field.
        ''' </summary>
        Public SMARTFIELDVALUEGROUPS() As SmartFieldEditFormData.SMARTFIELDVALUEGROUPS_DATAITEM
        ''' <summary>
        ''' Also defaults to False, but it only travels inward: SetValues reads it and
        ''' BuildDataFormItemForSave never writes it.
        ''' </summary>
        Private _SYSTEMFIELD As Global.System.Nullable(Of Boolean) = CType(False, Boolean)
        ''' <summary>
        ''' This non-nullable enum defaults to Years (0). It can never be Nothing, so save always
        ''' emits it; for example, a new instance sends DATEVALUEGROUPUNITCODE = Years.
        ''' </summary>
        Private _DATEVALUEGROUPUNITCODE As SmartFieldEditFormData.DATEVALUEGROUPUNITCODEVALUES
        Private _SOURCEQUERYVIEWCATALOGID As Global.System.Nullable(Of Guid)
        Private _VALUERECORDTYPEID As Global.System.Nullable(Of Guid)
        Private _HASSITEFILTER As Global.System.Nullable(Of Boolean)
        ''' <summary>
        ''' Each row pairs an ID with a SITEID. SetValues replaces this array under the same rule as
        ''' SMARTFIELDVALUEGROUPS.
        ''' </summary>
        Public SITESSELECTED() As SmartFieldEditFormData.SITESSELECTED_DATAITEM
        Private _SITEFILTERENABLEDFORINSTANCE As Global.System.Nullable(Of Boolean)
        Private _USERCANDISABLESITEFILTERING As Global.System.Nullable(Of Boolean)
        Private _CURRENCYID As Global.System.Nullable(Of Guid)
        Private _SITEREQUIRED As Global.System.Nullable(Of Boolean)


        'Constructors
        Public Sub New()
            ' Passes Nothing to the base class as the record ID, so the instance is tied to no
            ' record.
            MyBase.New(Nothing)
        End Sub
        ''' <summary>
        ''' Reads request.RecordID before anything else, so request must not be Nothing. Either
        ''' reply or its DataFormItem may be Nothing, in which case the field defaults stay.
        ''' </summary>
        Friend Sub New(ByVal reply As DataFormLoadReply, ByVal request As DataFormLoadRequest)
            MyBase.New(request.RecordID)
            If Not reply Is Nothing AndAlso Not reply.DataFormItem Is Nothing Then
                SetValues(reply.DataFormItem)
            End If
        End Sub
        ''' <summary>
        ''' Builds the instance from an existing item without a record ID. If dfi is Nothing, the
        ''' instance keeps its defaults.
        ''' </summary>
        Public Sub New(ByVal dfi As DataFormItem)
            MyBase.New()
            If Not dfi Is Nothing Then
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


        'Properties in the form
        Public Property DISPLAYNAME() As String
            Get
                Return _DISPLAYNAME
            End Get
            Set(ByVal value As String)
                _DISPLAYNAME = value
            End Set
        End Property

        Public Property NAME() As String
            Get
                Return _NAME
            End Get
            Set(ByVal value As String)
                _NAME = value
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

        Public Property SMARTFIELDDATAFORMITEM() As String
            Get
                Return _SMARTFIELDDATAFORMITEM
            End Get
            Set(ByVal value As String)
                _SMARTFIELDDATAFORMITEM = value
            End Set
        End Property

        Public Property USEVALUEGROUP() As Global.System.Nullable(Of Boolean)
            Get
                Return _USEVALUEGROUP
            End Get
            Set(ByVal value As Global.System.Nullable(Of Boolean))
                _USEVALUEGROUP = value
            End Set
        End Property

        Public Property SMARTFIELDCATALOGID() As Global.System.Nullable(Of Guid)
            Get
                Return _SMARTFIELDCATALOGID
            End Get
            Set(ByVal value As Global.System.Nullable(Of Guid))
                _SMARTFIELDCATALOGID = value
            End Set
        End Property


        Public Property SYSTEMFIELD() As Global.System.Nullable(Of Boolean)
            Get
                Return _SYSTEMFIELD
            End Get
            Set(ByVal value As Global.System.Nullable(Of Boolean))
                _SYSTEMFIELD = value
            End Set
        End Property

        Public Property DATEVALUEGROUPUNITCODE() As SmartFieldEditFormData.DATEVALUEGROUPUNITCODEVALUES
            Get
                Return _DATEVALUEGROUPUNITCODE
            End Get
            Set(ByVal value As SmartFieldEditFormData.DATEVALUEGROUPUNITCODEVALUES)
                _DATEVALUEGROUPUNITCODE = value
            End Set
        End Property

        Public Property SOURCEQUERYVIEWCATALOGID() As Global.System.Nullable(Of Guid)
            Get
                Return _SOURCEQUERYVIEWCATALOGID
            End Get
            Set(ByVal value As Global.System.Nullable(Of Guid))
                _SOURCEQUERYVIEWCATALOGID = value
            End Set
        End Property

        Public Property VALUERECORDTYPEID() As Global.System.Nullable(Of Guid)
            Get
                Return _VALUERECORDTYPEID
            End Get
            Set(ByVal value As Global.System.Nullable(Of Guid))
                _VALUERECORDTYPEID = value
            End Set
        End Property

        Public Property HASSITEFILTER() As Global.System.Nullable(Of Boolean)
            Get
                Return _HASSITEFILTER
            End Get
            Set(ByVal value As Global.System.Nullable(Of Boolean))
                _HASSITEFILTER = value
            End Set
        End Property


        Public Property SITEFILTERENABLEDFORINSTANCE() As Global.System.Nullable(Of Boolean)
            Get
                Return _SITEFILTERENABLEDFORINSTANCE
            End Get
            Set(ByVal value As Global.System.Nullable(Of Boolean))
                _SITEFILTERENABLEDFORINSTANCE = value
            End Set
        End Property

        Public Property USERCANDISABLESITEFILTERING() As Global.System.Nullable(Of Boolean)
            Get
                Return _USERCANDISABLESITEFILTERING
            End Get
            Set(ByVal value As Global.System.Nullable(Of Boolean))
                _USERCANDISABLESITEFILTERING = value
            End Set
        End Property

        Public Property CURRENCYID() As Global.System.Nullable(Of Guid)
            Get
                Return _CURRENCYID
            End Get
            Set(ByVal value As Global.System.Nullable(Of Guid))
                _CURRENCYID = value
            End Set
        End Property

        Public Property SITEREQUIRED() As Global.System.Nullable(Of Boolean)
            Get
                Return _SITEREQUIRED
            End Get
            Set(ByVal value As Global.System.Nullable(Of Boolean))
                _SITEREQUIRED = value
            End Set
        End Property

        'Form properties
        Overrides ReadOnly Property DataFormInstanceID() As Guid
            Get
                Return SmartFieldEditForm.SpecId
            End Get
        End Property

        ''' <summary>
        ''' This is the public route to the save shape. It adds nothing beyond
        ''' BuildDataFormItemForSave, so any change to what is saved belongs there.
        ''' </summary>
        Overrides Function ToDataFormItem() As DataFormItem
            Return BuildDataFormItemForSave()
        End Function

        ''' <summary>
        ''' Looks up each scalar by its exact upper-case key. A property is overwritten only when
        ''' the lookup reports success, so keys missing from dfi keep the value the instance already
        ''' held, whether a default or an earlier load. Each temporary is reset before its lookup so
        ''' that every lookup starts from a known value. dfi must not be Nothing, because it is
        ''' dereferenced at once.
        ''' </summary>
        Friend Overloads Sub SetValues(ByVal dfi As DataFormItem)
            Dim blValue As Boolean
            Dim byValue As Byte
            Dim dfv As DataFormFieldValue = Nothing
            Dim objValue As Object = Nothing
            Dim guidValue As Guid
            Dim stringValue As String
            stringValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("DISPLAYNAME", stringValue) Then
                Me.DISPLAYNAME = stringValue
            End If
            stringValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("NAME", stringValue) Then
                Me.NAME = stringValue
            End If
            stringValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("DESCRIPTION", stringValue) Then
                Me.DESCRIPTION = stringValue
            End If
            stringValue = Nothing
            If dfi.TryGetValueForPropertyAssignment("SMARTFIELDDATAFORMITEM", stringValue) Then
                Me.SMARTFIELDDATAFORMITEM = stringValue
            End If
            ' Booleans arrive through a non-nullable Boolean. After a successful load, the
            ' Nullable property therefore holds True or False, never Nothing.
            blValue = False
            If dfi.TryGetValueForPropertyAssignment("USEVALUEGROUP", blValue) Then
                Me.USEVALUEGROUP = blValue
            End If
            guidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("SMARTFIELDCATALOGID", guidValue) Then
                Me.SMARTFIELDCATALOGID = guidValue
            End If
            objValue = Nothing
            dfv = Nothing
            ' The grid is rebuilt only when the entry exists, its value is neither Nothing nor
            ' DBNull, and its Items is not Nothing. Otherwise the previous array stays untouched.
            ' An Items with no rows gives an empty array rather than Nothing.
            If dfi.TryGetValue("SMARTFIELDVALUEGROUPS", dfv) Then
                If Not dfv Is Nothing Then
                    objValue = dfv.Value
                    If Not objValue Is Nothing AndAlso objValue IsNot Global.System.DBNull.Value Then
                        ' Items is reached through late binding on an Object, so the member is
                        ' resolved at run time. This line compiles only with Option Strict off. A
                        ' value that has no Items member fails here with MissingMemberException.
                        objValue = objValue.[Items]
                        If Not objValue Is Nothing Then
                            Dim collection As New Global.System.Collections.Generic.List(Of SmartFieldEditFormData.SMARTFIELDVALUEGROUPS_DATAITEM)
                            Dim dfi_val As DataFormItem
                            ' Each element is cast to DataFormItem as the loop runs, so a row of
                            ' any other type throws InvalidCastException. Because the array is
                            ' assigned only after the loop, a failure leaves SMARTFIELDVALUEGROUPS
                            ' at its earlier value.
                            For Each dfi_val In objValue
                                Dim i As New SmartFieldEditFormData.SMARTFIELDVALUEGROUPS_DATAITEM
                                ' Each row parses itself through the nested item's SetValues, so
                                ' the row-level conversion rules live in that class.
                                i.SetValues(dfi_val)
                                collection.Add(i)
                            Next
                            objValue = collection.ToArray
                            Me.SMARTFIELDVALUEGROUPS = CType(objValue, SmartFieldEditFormData.SMARTFIELDVALUEGROUPS_DATAITEM())
                        End If
                    End If
                End If
            End If
            blValue = False
            If dfi.TryGetValueForPropertyAssignment("SYSTEMFIELD", blValue) Then
                Me.SYSTEMFIELD = blValue
            End If
            byValue = 0
            ' The unit code arrives as a Byte and is cast straight to the enum, so 2 becomes
            ' Months. CType does not check the range, so a 9 would be stored as an enum value with
            ' no named member.
            If dfi.TryGetValueForPropertyAssignment("DATEVALUEGROUPUNITCODE", byValue) Then
                Me.DATEVALUEGROUPUNITCODE = CType(byValue, SmartFieldEditFormData.DATEVALUEGROUPUNITCODEVALUES)
            End If
            guidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("SOURCEQUERYVIEWCATALOGID", guidValue) Then
                Me.SOURCEQUERYVIEWCATALOGID = guidValue
            End If
            guidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("VALUERECORDTYPEID", guidValue) Then
                Me.VALUERECORDTYPEID = guidValue
            End If
            blValue = False
            If dfi.TryGetValueForPropertyAssignment("HASSITEFILTER", blValue) Then
                Me.HASSITEFILTER = blValue
            End If
            objValue = Nothing
            dfv = Nothing
            ' Uses the same rebuild conditions and failure behaviour as the value-group grid
            ' above, with each row parsed by SITESSELECTED_DATAITEM.
            If dfi.TryGetValue("SITESSELECTED", dfv) Then
                If Not dfv Is Nothing Then
                    objValue = dfv.Value
                    If Not objValue Is Nothing AndAlso objValue IsNot Global.System.DBNull.Value Then
                        objValue = objValue.[Items]
                        If Not objValue Is Nothing Then
                            Dim collection As New Global.System.Collections.Generic.List(Of SmartFieldEditFormData.SITESSELECTED_DATAITEM)
                            Dim dfi_val As DataFormItem
                            For Each dfi_val In objValue
                                Dim i As New SmartFieldEditFormData.SITESSELECTED_DATAITEM
                                i.SetValues(dfi_val)
                                collection.Add(i)
                            Next
                            objValue = collection.ToArray
                            Me.SITESSELECTED = CType(objValue, SmartFieldEditFormData.SITESSELECTED_DATAITEM())
                        End If
                    End If
                End If
            End If
            blValue = False
            If dfi.TryGetValueForPropertyAssignment("SITEFILTERENABLEDFORINSTANCE", blValue) Then
                Me.SITEFILTERENABLEDFORINSTANCE = blValue
            End If
            blValue = False
            If dfi.TryGetValueForPropertyAssignment("USERCANDISABLESITEFILTERING", blValue) Then
                Me.USERCANDISABLESITEFILTERING = blValue
            End If
            guidValue = Guid.Empty
            If dfi.TryGetValueForPropertyAssignment("CURRENCYID", guidValue) Then
                Me.CURRENCYID = guidValue
            End If
            blValue = False
            If dfi.TryGetValueForPropertyAssignment("SITEREQUIRED", blValue) Then
                Me.SITEREQUIRED = blValue
            End If
        End Sub
        ''' <summary>
        ''' Writes NAME, DESCRIPTION, SMARTFIELDDATAFORMITEM, USEVALUEGROUP, the value-group rows,
        ''' DATEVALUEGROUPUNITCODE, SOURCEQUERYVIEWCATALOGID, the selected sites,
        ''' SITEFILTERENABLEDFORINSTANCE and CURRENCYID, in that order. SetValues also reads
        ''' DISPLAYNAME, SMARTFIELDCATALOGID, SYSTEMFIELD, VALUERECORDTYPEID, HASSITEFILTER,
        ''' USERCANDISABLESITEFILTERING and SITEREQUIRED, but they are not written here. Changes to
        ''' those properties therefore do not reach the item this returns.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As DataFormItem
            Dim dfi As New DataFormItem
            ' A single Object slot is reused for every value. Boxing a Nullable that has no value
            ' yields Nothing, so an unset Guid? such as CURRENCYID reaches SetValueIfNotNull as
            ' Nothing.
            Dim o As Object = Nothing
            o = NAME
            dfi.SetValueIfNotNull("NAME", o)
            o = DESCRIPTION
            dfi.SetValueIfNotNull("DESCRIPTION", o)
            o = SMARTFIELDDATAFORMITEM
            dfi.SetValueIfNotNull("SMARTFIELDDATAFORMITEM", o)
            o = USEVALUEGROUP
            dfi.SetValueIfNotNull("USEVALUEGROUP", o)
            o = SMARTFIELDVALUEGROUPS
            ' Each row is converted to a DataFormItem through its own BuildDataFormItemForSave,
            ' and the results are gathered into an array. When the grid array is Nothing, o stays
            ' Nothing and is passed on as is. A Nothing element inside the array would throw
            ' NullReferenceException on the call below.
            If Not o Is Nothing AndAlso o IsNot Global.System.DBNull.Value Then
                Dim collection As New Global.System.Collections.Generic.List(Of DataFormItem)
                For Each myValue As SmartFieldEditFormData.SMARTFIELDVALUEGROUPS_DATAITEM In o
                    Dim savedValue As DataFormItem = myValue.BuildDataFormItemForSave
                    collection.Add(savedValue)
                Next
                o = collection.ToArray
            End If
            dfi.SetValueIfNotNull("SMARTFIELDVALUEGROUPS", o)
            ' A boxed enum is never Nothing, so this key is written on every save.
            o = DATEVALUEGROUPUNITCODE
            dfi.SetValueIfNotNull("DATEVALUEGROUPUNITCODE", o)
            o = SOURCEQUERYVIEWCATALOGID
            dfi.SetValueIfNotNull("SOURCEQUERYVIEWCATALOGID", o)
            o = SITESSELECTED
            ' Follows the same conversion as the value-group rows, with each site row producing
            ' its own ID and SITEID item.
            If Not o Is Nothing AndAlso o IsNot Global.System.DBNull.Value Then
                Dim collection As New Global.System.Collections.Generic.List(Of DataFormItem)
                For Each myValue As SmartFieldEditFormData.SITESSELECTED_DATAITEM In o
                    Dim savedValue As DataFormItem = myValue.BuildDataFormItemForSave
                    collection.Add(savedValue)
                Next
                o = collection.ToArray
            End If
            dfi.SetValueIfNotNull("SITESSELECTED", o)
            o = SITEFILTERENABLEDFORINSTANCE
            dfi.SetValueIfNotNull("SITEFILTERENABLEDFORINSTANCE", o)
            o = CURRENCYID
            dfi.SetValueIfNotNull("CURRENCYID", o)
            Return dfi
        End Function

        ''' <summary>
        ''' Goes straight to SetValues without the Nothing check that the DataFormItem constructor
        ''' performs. A Nothing argument here therefore throws.
        ''' </summary>
        Public Overrides Sub SetValuesFromDataFormItem(ByVal dataFormItem As DataFormItem)
            SetValues(dataFormItem)
        End Sub


        ''' <summary>
        ''' Holds one value-group row: an ID, a Decimal range field, two Int32 range fields, a
        ''' GROUPNAME and a CURRENCYID. SetValues and BuildDataFormItemForSave handle the same six
        ''' keys, so a row survives a load and save round trip.
        ''' </summary>
        Public NotInheritable Class SMARTFIELDVALUEGROUPS_DATAITEM

            'Fields in the grid item
            Private _ID As Global.System.Nullable(Of Guid)
            Private _MONEYVALUERANGE As Global.System.Nullable(Of Decimal)
            Private _INTEGERVALUERANGE As Global.System.Nullable(Of Int32)
            Private _DATEVALUERANGE As Global.System.Nullable(Of Int32)
            Private _GROUPNAME As String
            Private _CURRENCYID As Global.System.Nullable(Of Guid)


            'Properties in the grid item
            Public Property ID() As Global.System.Nullable(Of Guid)
                Get
                    Return _ID
                End Get
                Set(ByVal value As Global.System.Nullable(Of Guid))
                    _ID = value
                End Set
            End Property
            Public Property MONEYVALUERANGE() As Global.System.Nullable(Of Decimal)
                Get
                    Return _MONEYVALUERANGE
                End Get
                Set(ByVal value As Global.System.Nullable(Of Decimal))
                    _MONEYVALUERANGE = value
                End Set
            End Property
            Public Property INTEGERVALUERANGE() As Global.System.Nullable(Of Int32)
                Get
                    Return _INTEGERVALUERANGE
                End Get
                Set(ByVal value As Global.System.Nullable(Of Int32))
                    _INTEGERVALUERANGE = value
                End Set
            End Property
            Public Property DATEVALUERANGE() As Global.System.Nullable(Of Int32)
                Get
                    Return _DATEVALUERANGE
                End Get
                Set(ByVal value As Global.System.Nullable(Of Int32))
                    _DATEVALUERANGE = value
                End Set
            End Property
            Public Property GROUPNAME() As String
                Get
                    Return _GROUPNAME
                End Get
                Set(ByVal value As String)
                    _GROUPNAME = value
                End Set
            End Property
            Public Property CURRENCYID() As Global.System.Nullable(Of Guid)
                Get
                    Return _CURRENCYID
                End Get
                Set(ByVal value As Global.System.Nullable(Of Guid))
                    _CURRENCYID = value
                End Set
            End Property


            'Methods in the item
            Friend Sub SetValues(ByVal dfi As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                Dim dfv As DataFormFieldValue = Nothing
                Dim objValue As Object = Nothing
                Dim guidValue As Guid
                Dim stringValue As String
                objValue = Nothing
                dfv = Nothing
                guidValue = Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("ID", guidValue) Then
                    Me.ID = guidValue
                End If
                objValue = Nothing
                dfv = Nothing
                ' The three range fields skip TryGetValueForPropertyAssignment and read the raw
                ' field value. A String goes through DataListUtility's string converter, and any
                ' other non-null value is cast directly with CType. A missing entry, Nothing or
                ' DBNull leaves the property unchanged.
                If dfi.TryGetValue("MONEYVALUERANGE", dfv) Then
                    If Not dfv Is Nothing Then
                        objValue = dfv.Value
                        If Not objValue Is Nothing AndAlso objValue IsNot Global.System.DBNull.Value Then
                            If TypeOf objValue Is String Then
                                Me.MONEYVALUERANGE = DataListUtility.DataListStringValueToDec(CType(objValue, String))
                            Else
                                Me.MONEYVALUERANGE = CType(objValue, Global.System.Nullable(Of Decimal))
                            End If
                        End If
                    End If
                End If
                objValue = Nothing
                dfv = Nothing
                If dfi.TryGetValue("INTEGERVALUERANGE", dfv) Then
                    If Not dfv Is Nothing Then
                        objValue = dfv.Value
                        If Not objValue Is Nothing AndAlso objValue IsNot Global.System.DBNull.Value Then
                            If TypeOf objValue Is String Then
                                Me.INTEGERVALUERANGE = DataListUtility.DataListStringValueToInt(CType(objValue, String))
                            Else
                                Me.INTEGERVALUERANGE = CType(objValue, Global.System.Nullable(Of Int32))
                            End If
                        End If
                    End If
                End If
                objValue = Nothing
                dfv = Nothing
                ' Although named for dates, this field is held as an Int32 and converted with the
                ' same integer routine as INTEGERVALUERANGE.
                If dfi.TryGetValue("DATEVALUERANGE", dfv) Then
                    If Not dfv Is Nothing Then
                        objValue = dfv.Value
                        If Not objValue Is Nothing AndAlso objValue IsNot Global.System.DBNull.Value Then
                            If TypeOf objValue Is String Then
                                Me.DATEVALUERANGE = DataListUtility.DataListStringValueToInt(CType(objValue, String))
                            Else
                                Me.DATEVALUERANGE = CType(objValue, Global.System.Nullable(Of Int32))
                            End If
                        End If
                    End If
                End If
                stringValue = Nothing
                If dfi.TryGetValueForPropertyAssignment("GROUPNAME", stringValue) Then
                    Me.GROUPNAME = stringValue
                End If
                guidValue = Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("CURRENCYID", guidValue) Then
                    Me.CURRENCYID = guidValue
                End If
            End Sub
            ''' <summary>
            ''' Unset Nullable properties box to Nothing, so only the row's assigned values are
            ''' offered to SetValueIfNotNull.
            ''' </summary>
            Friend Function BuildDataFormItemForSave() As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim dfi As New Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim o As Object = Nothing
                o = ID
                dfi.SetValueIfNotNull("ID", o)
                o = MONEYVALUERANGE
                dfi.SetValueIfNotNull("MONEYVALUERANGE", o)
                o = INTEGERVALUERANGE
                dfi.SetValueIfNotNull("INTEGERVALUERANGE", o)
                o = DATEVALUERANGE
                dfi.SetValueIfNotNull("DATEVALUERANGE", o)
                o = GROUPNAME
                dfi.SetValueIfNotNull("GROUPNAME", o)
                o = CURRENCYID
                dfi.SetValueIfNotNull("CURRENCYID", o)
                Return dfi
            End Function

        End Class
        ''' <summary>
        ''' Holds one selected-site row, with ID and SITEID both read on load and written on save.
        ''' </summary>
        Public NotInheritable Class SITESSELECTED_DATAITEM

            'Fields in the grid item
            Private _ID As Global.System.Nullable(Of Guid)
            Private _SITEID As Global.System.Nullable(Of Guid)


            'Properties in the grid item
            Public Property ID() As Global.System.Nullable(Of Guid)
                Get
                    Return _ID
                End Get
                Set(ByVal value As Global.System.Nullable(Of Guid))
                    _ID = value
                End Set
            End Property
            Public Property SITEID() As Global.System.Nullable(Of Guid)
                Get
                    Return _SITEID
                End Get
                Set(ByVal value As Global.System.Nullable(Of Guid))
                    _SITEID = value
                End Set
            End Property


            'Methods in the item
            Friend Sub SetValues(ByVal dfi As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                Dim dfv As DataFormFieldValue = Nothing
                Dim objValue As Object = Nothing
                Dim guidValue As Guid
                objValue = Nothing
                dfv = Nothing
                guidValue = Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("ID", guidValue) Then
                    Me.ID = guidValue
                End If
                guidValue = Guid.Empty
                If dfi.TryGetValueForPropertyAssignment("SITEID", guidValue) Then
                    Me.SITEID = guidValue
                End If
            End Sub
            Friend Function BuildDataFormItemForSave() As Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim dfi As New Global.Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim o As Object = Nothing
                o = ID
                dfi.SetValueIfNotNull("ID", o)
                o = SITEID
                dfi.SetValueIfNotNull("SITEID", o)
                Return dfi
            End Function

        End Class
        ''' <summary>
        ''' These are the byte codes behind DATEVALUEGROUPUNITCODE. SetValues casts the loaded byte
        ''' to this type, so renumbering a member changes which unit a loaded byte maps to and which
        ''' number is saved.
        ''' </summary>
        Public Enum DATEVALUEGROUPUNITCODEVALUES
            Years = 0
            Quarters = 1
            Months = 2
            Weeks = 3
            Days = 4
        End Enum

    End Class

End Namespace
