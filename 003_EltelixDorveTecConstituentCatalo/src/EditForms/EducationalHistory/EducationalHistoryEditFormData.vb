' Holds the field values of the educational history edit form and converts them to and from the
' DataFormItem shape used by the form services. Values come in through SetValues, which is reached
' from the constructors that take a load reply or a DataFormItem and from the
' SetValuesFromDataFormItem override. Values go out through ToDataFormItem, which calls
' BuildDataFormItemForSave. The two nested row classes repeat that same read and build pattern for
' each major or minor row, and the parent calls them once per element when filling or saving its
' EDUCATIONALMAJOR and EDUCATIONALMINOR arrays. Reading and saving use the same field keys, so an
' item built for saving can be read back by SetValues.
#Region "   Namespaces "
Imports System
Imports System.Collections.Generic
Imports Eltelix.DorveTec.WebAPI
Imports Eltelix.DorveTec.XmlTypes.DataForms
#End Region

Namespace EditForms.EducationalHistory

    '''------------------------------------------------------------------------------------------------------------------
    ''' <summary>
    '''   EducationalHistoryEditFormData - data for the educational history edit form.
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    <System.CodeDom.Compiler.GeneratedCode("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class EducationalHistoryEditFormData : Inherits EditFormData

        '---- field storage ----
        ' scalar fields
        Private _EDUCATIONALINSTITUTIONID As System.Guid?
        Private _ISPRIMARYRECORD As Boolean?
        Private _KNOWNNAME As System.String
        Private _EDUCATIONALHISTORYTYPECODEID As System.Guid?
        Private _EDUCATIONALHISTORYSTATUSCODEID As System.Guid?
        ''' <summary>
        ''' Not nullable, so before any load it holds Unknown, the enum's zero value, and it always
        ''' reaches the save item as a real value, never Nothing.
        ''' </summary>
        Private _CONSTITUENCYSTATUSCODE As CONSTITUENCYSTATUSCODEVALUES
        Private _EDUCATIONALDEGREECODEID As System.Guid?
        Private _STARTDATE As FuzzyDate
        Private _ENDDATE As FuzzyDate
        ''' <summary>
        ''' Plain Decimal rather than nullable, so a GPA that was never loaded or set reads as 0.
        ''' </summary>
        Private _GPA As System.Decimal
        Private _CLASSOF As System.Int32?
        Private _FRATERNITY As System.String

#Region "   Public Default Empty Constructor "
        ''' --------------------------------------------------------------------------------------------------------------
        ''' <summary>
        '''   Creates a EducationalHistoryEditFormData object.
        ''' </summary>
        ''' <remarks>
        ''' </remarks>
        Public Sub New()
            ' Passes Nothing to the base where the load constructor passes the request's RecordID.
            MyBase.New(Nothing)
        End Sub
#End Region

#Region "   Internal Constructor "
        ''' --------------------------------------------------------------------------------------------------------------
        ''' <summary>
        '''   Creates a EducationalHistoryEditFormData object.
        ''' </summary>
        ''' <remarks>
        ''' </remarks>
        Friend Sub New(reply As ServiceProxy.DataFormLoadReply, request As ServiceProxy.DataFormLoadRequest)
            ' The record ID comes from the request, not the reply, so it is set even when the
            ' reply carries no item.
            MyBase.New(request.RecordID)

            ' A missing reply or a reply without a DataFormItem leaves every field at its default
            ' instead of throwing.
            If (reply IsNot Nothing AndAlso reply.DataFormItem IsNot Nothing) Then
                SetValues(reply.DataFormItem)
            End If
        End Sub
#End Region

#Region "   Convert-ctor "
        ''' --------------------------------------------------------------------------------------------------------------
        ''' <summary>
        '''   Creates a EducationalHistoryEditFormData object.
        ''' </summary>
        ''' <remarks>
        ''' </remarks>
        Public Sub New(dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            ' A Nothing item gives an object with all fields at their defaults.
            If dfi IsNot Nothing Then
                SetValues(dfi)
            End If
        End Sub
#End Region

#Region "   Convert-ctor  "
        ''' --------------------------------------------------------------------------------------------------------------
        ''' <summary>
        '''   Creates a EducationalHistoryEditFormData object.
        ''' </summary>
        ''' <remarks>
        ''' </remarks>
        Public Sub New(dataFormItemXml As String)
            ' Calls the String overload of SetValuesFromDataFormItem, not the DataFormItem
            ' override declared below, so that overload decides how the XML is read.
            Me.SetValuesFromDataFormItem(dataFormItemXml)
        End Sub
#End Region

#Region "   Public Scalar Properties "
        Public Property EDUCATIONALINSTITUTIONID As System.Guid?
            Get
                Return _EDUCATIONALINSTITUTIONID
            End Get
            Set(Value As System.Guid?)
                _EDUCATIONALINSTITUTIONID = Value
            End Set
        End Property

        Public Property ISPRIMARYRECORD As Boolean?
            Get
                Return _ISPRIMARYRECORD
            End Get
            Set(Value As Boolean?)
                _ISPRIMARYRECORD = Value
            End Set
        End Property

        Public Property KNOWNNAME As System.String
            Get
                Return _KNOWNNAME
            End Get
            Set(Value As System.String)
                _KNOWNNAME = Value
            End Set
        End Property

        Public Property EDUCATIONALHISTORYTYPECODEID As System.Guid?
            Get
                Return _EDUCATIONALHISTORYTYPECODEID
            End Get
            Set(Value As System.Guid?)
                _EDUCATIONALHISTORYTYPECODEID = Value
            End Set
        End Property

        Public Property EDUCATIONALHISTORYSTATUSCODEID As System.Guid?
            Get
                Return _EDUCATIONALHISTORYSTATUSCODEID
            End Get
            Set(Value As System.Guid?)
                _EDUCATIONALHISTORYSTATUSCODEID = Value
            End Set
        End Property

        ''' <summary>
        ''' Members take the implicit values 0 to 3 in order, so the byte read in SetValues maps as
        ''' 0 Unknown, 1 Currently_Attending, 2 Incomplete and 3 Graduated.
        ''' </summary>
        Public Enum CONSTITUENCYSTATUSCODEVALUES
            Unknown
            Currently_Attending
            Incomplete
            Graduated
        End Enum

        Public Property CONSTITUENCYSTATUSCODE As CONSTITUENCYSTATUSCODEVALUES
            Get
                Return _CONSTITUENCYSTATUSCODE
            End Get
            Set(Value As CONSTITUENCYSTATUSCODEVALUES)
                _CONSTITUENCYSTATUSCODE = Value
            End Set
        End Property

        Public Property EDUCATIONALDEGREECODEID As System.Guid?
            Get
                Return _EDUCATIONALDEGREECODEID
            End Get
            Set(Value As System.Guid?)
                _EDUCATIONALDEGREECODEID = Value
            End Set
        End Property

        Public Property STARTDATE As FuzzyDate
            Get
                Return _STARTDATE
            End Get
            Set(Value As FuzzyDate)
                _STARTDATE = Value
            End Set
        End Property

        Public Property ENDDATE As FuzzyDate
            Get
                Return _ENDDATE
            End Get
            Set(Value As FuzzyDate)
                _ENDDATE = Value
            End Set
        End Property

        Public Property GPA As System.Decimal
            Get
                Return _GPA
            End Get
            Set(Value As System.Decimal)
                _GPA = Value
            End Set
        End Property

        Public Property CLASSOF As System.Int32?
            Get
                Return _CLASSOF
            End Get
            Set(Value As System.Int32?)
                _CLASSOF = Value
            End Set
        End Property

        Public Property FRATERNITY As System.String
            Get
                Return _FRATERNITY
            End Get
            Set(Value As System.String)
                _FRATERNITY = Value
            End Set
        End Property

#End Region

#Region "   Public Complex Properties "
        ' major - one to many complex property, data item type: EDUCATIONALMAJOR_DATAITEM
        Public EDUCATIONALMAJOR As EDUCATIONALMAJOR_DATAITEM()

        ' minor - one to many complex property, data item type: EDUCATIONALMINOR_DATAITEM
        Public EDUCATIONALMINOR As EDUCATIONALMINOR_DATAITEM()


#End Region

        ''' <summary>
        ''' Ties these values to their form by returning the spec id of EducationalHistoryEditForm,
        ''' so the data always follows that form's id.
        ''' </summary>
        Public Overrides ReadOnly Property DataFormInstanceID() As System.Guid
            Get
                Return EducationalHistoryEditForm.SpecId
            End Get
        End Property

        Public Overrides Function ToDataFormItem() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            ' Builds a new DataFormItem on each call.
            Return Me.BuildDataFormItemForSave()
        End Function

        ''' <summary>
        ''' Copies each known key from the item into the matching property. A property is written
        ''' only when its key is found with a usable value, so calling this on an object that is
        ''' already filled keeps the old value for any key the item lacks: it merges rather than
        ''' resets.
        ''' </summary>
        Friend Sub SetValues(dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            Dim value As Object = Nothing
            Dim itemvalue As Object = Nothing
            Dim propertyValue As DataFormFieldValue = Nothing

            Dim ltStringVal As System.String = Nothing
            Dim ltGuidVal As System.Guid = Nothing
            Dim ltBoolVal As Boolean = Nothing
            Dim ltLongVal As Int64 = Nothing
            Dim ltByteVal As Byte = Nothing
            Dim ltDateTimeVal As Date? = Nothing
            Dim ltfuzzyDate As FuzzyDate = Nothing
            ' Reset before each lookup so every Guid read starts from Guid.Empty rather than the
            ' previous field's result; the property is assigned only when the lookup returns True.
            ltGuidVal = System.Guid.Empty
            If (dfi.TryGetValueForPropertyAssignment("EDUCATIONALINSTITUTIONID", ltGuidVal)) Then
                Me.EDUCATIONALINSTITUTIONID = ltGuidVal
            End If

            ltBoolVal = False
            ' ltBoolVal starts as False, but ISPRIMARYRECORD stays Nothing unless the key is
            ' found, so an absent flag is neither True nor False.
            If (dfi.TryGetValueForPropertyAssignment("ISPRIMARYRECORD", ltBoolVal)) Then
                Me.ISPRIMARYRECORD = ltBoolVal
            End If

            ltStringVal = Nothing
            If (dfi.TryGetValueForPropertyAssignment("KNOWNNAME", ltStringVal)) Then
                Me.KNOWNNAME = ltStringVal
            End If

            ltGuidVal = System.Guid.Empty
            If (dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORYTYPECODEID", ltGuidVal)) Then
                Me.EDUCATIONALHISTORYTYPECODEID = ltGuidVal
            End If

            ltGuidVal = System.Guid.Empty
            If (dfi.TryGetValueForPropertyAssignment("EDUCATIONALHISTORYSTATUSCODEID", ltGuidVal)) Then
                Me.EDUCATIONALHISTORYSTATUSCODEID = ltGuidVal
            End If

            ltByteVal = Nothing
            ' Read as a Byte and cast to the enum; CType does not check the range, so a byte such
            ' as 7 is stored as an unnamed enum value rather than failing.
            If (dfi.TryGetValueForPropertyAssignment("CONSTITUENCYSTATUSCODE", ltByteVal)) Then
                Me.CONSTITUENCYSTATUSCODE = CType(ltByteVal, CONSTITUENCYSTATUSCODEVALUES)
            End If

            ltGuidVal = System.Guid.Empty
            If (dfi.TryGetValueForPropertyAssignment("EDUCATIONALDEGREECODEID", ltGuidVal)) Then
                Me.EDUCATIONALDEGREECODEID = ltGuidVal
            End If

            value = Nothing
            propertyValue = Nothing
            ' Dates are read by hand rather than through TryGetValueForPropertyAssignment. A
            ' Nothing or DBNull value is skipped, a string is parsed with
            ' DataListStringValueToFuzzyDate, and any other value must already be a FuzzyDate or
            ' the DirectCast throws InvalidCastException.
            If (dfi.TryGetValue("STARTDATE", propertyValue)) Then
                If (propertyValue IsNot Nothing) Then
                    value = propertyValue.Value
                    If ((value IsNot Nothing) AndAlso (Not value Is DBNull.Value)) Then
                        If (TypeOf (value) Is String) Then
                            Me.STARTDATE = DataListUtility.DataListStringValueToFuzzyDate(DirectCast(value, String))
                        Else
                            Me.STARTDATE = DirectCast(value, FuzzyDate)
                        End If
                    End If
                End If
            End If

            value = Nothing
            propertyValue = Nothing
            ' Handled apart from STARTDATE, so one date can load while the other is absent.
            If (dfi.TryGetValue("ENDDATE", propertyValue)) Then
                If (propertyValue IsNot Nothing) Then
                    value = propertyValue.Value
                    If ((value IsNot Nothing) AndAlso (Not value Is DBNull.Value)) Then
                        If (TypeOf (value) Is String) Then
                            Me.ENDDATE = DataListUtility.DataListStringValueToFuzzyDate(DirectCast(value, String))
                        Else
                            Me.ENDDATE = DirectCast(value, FuzzyDate)
                        End If
                    End If
                End If
            End If

            value = Nothing
            propertyValue = Nothing
            ' Items is reached by late binding on an Object, which works only with Option Strict
            ' Off, so its type is checked only at run time. Each element must be a DataFormItem,
            ' and each becomes a new EDUCATIONALMAJOR_DATAITEM filled by that row's own SetValues.
            ' The new array replaces any earlier one as a whole; an absent key leaves the old
            ' array in place.
            If (dfi.TryGetValue("EDUCATIONALMAJOR", propertyValue)) Then
                If (propertyValue IsNot Nothing) Then
                    value = propertyValue.Value
                    If ((value IsNot Nothing) AndAlso (Not value Is DBNull.Value)) Then
                        value = value.Items
                        If (value IsNot Nothing) Then
                            Dim list = New List(Of EDUCATIONALMAJOR_DATAITEM)()
                            For Each di As DataFormItem In value
                                Dim airdi = New EDUCATIONALMAJOR_DATAITEM()
                                airdi.SetValues(di)
                                list.Add(airdi)
                            Next

                            value = list.ToArray()
                            Me.EDUCATIONALMAJOR = DirectCast(value, EDUCATIONALMAJOR_DATAITEM())
                        End If
                    End If
                End If
            End If

            value = Nothing
            propertyValue = Nothing
            ' Built in the same way as the majors, into EDUCATIONALMINOR_DATAITEM rows.
            If (dfi.TryGetValue("EDUCATIONALMINOR", propertyValue)) Then
                If (propertyValue IsNot Nothing) Then
                    value = propertyValue.Value
                    If ((value IsNot Nothing) AndAlso (Not value Is DBNull.Value)) Then
                        value = value.Items
                        If (value IsNot Nothing) Then
                            Dim list = New List(Of EDUCATIONALMINOR_DATAITEM)()
                            For Each di As DataFormItem In value
                                Dim airdi = New EDUCATIONALMINOR_DATAITEM()
                                airdi.SetValues(di)
                                list.Add(airdi)
                            Next

                            value = list.ToArray()
                            Me.EDUCATIONALMINOR = DirectCast(value, EDUCATIONALMINOR_DATAITEM())
                        End If
                    End If
                End If
            End If

            value = Nothing
            propertyValue = Nothing
            ' A string GPA goes through DataListStringValueToDec. Any other value goes through
            ' CDec, which converts numeric types, so a Double 3.5 becomes 3.5D, while a value that
            ' CDec cannot convert throws.
            If (dfi.TryGetValue("GPA", propertyValue)) Then
                If (propertyValue IsNot Nothing) Then
                    value = propertyValue.Value
                    If ((value IsNot Nothing) AndAlso (Not value Is DBNull.Value)) Then
                        If (TypeOf (value) Is String) Then
                            Me.GPA = DataListUtility.DataListStringValueToDec(DirectCast(value, String))
                        Else
                            Me.GPA = CDec(value)
                        End If
                    End If
                End If
            End If

            value = Nothing
            propertyValue = Nothing
            ' Unlike GPA, a value that is not a string is unboxed with DirectCast, so it must be a
            ' boxed Int32; a boxed Int64 such as 2010L throws InvalidCastException instead of
            ' being converted.
            If (dfi.TryGetValue("CLASSOF", propertyValue)) Then
                If (propertyValue IsNot Nothing) Then
                    value = propertyValue.Value
                    If ((value IsNot Nothing) AndAlso (Not value Is DBNull.Value)) Then
                        If (TypeOf (value) Is String) Then
                            Me.CLASSOF = DataListUtility.DataListStringValueToInt(DirectCast(value, String))
                        Else
                            Me.CLASSOF = DirectCast(value, Nullable(Of Int32))
                        End If
                    End If
                End If
            End If

            ltStringVal = Nothing
            If (dfi.TryGetValueForPropertyAssignment("FRATERNITY", ltStringVal)) Then
                Me.FRATERNITY = ltStringVal
            End If

        End Sub

        ''' <summary>
        ''' Writes every property into a new DataFormItem under the same keys that SetValues reads.
        ''' Each value is boxed into an Object first: a Nullable with no value boxes to Nothing,
        ''' while the Decimal GPA and the enum CONSTITUENCYSTATUSCODE always box to a real value.
        ''' </summary>
        Private Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim dfi As DataFormItem = New DataFormItem()
            Dim value As Object = Nothing


            value = Me.EDUCATIONALINSTITUTIONID
            dfi.SetValueIfNotNull("EDUCATIONALINSTITUTIONID", value)

            value = Me.ISPRIMARYRECORD
            dfi.SetValueIfNotNull("ISPRIMARYRECORD", value)

            value = Me.KNOWNNAME
            dfi.SetValueIfNotNull("KNOWNNAME", value)

            value = Me.EDUCATIONALHISTORYTYPECODEID
            dfi.SetValueIfNotNull("EDUCATIONALHISTORYTYPECODEID", value)

            value = Me.EDUCATIONALHISTORYSTATUSCODEID
            dfi.SetValueIfNotNull("EDUCATIONALHISTORYSTATUSCODEID", value)

            value = Me.CONSTITUENCYSTATUSCODE
            dfi.SetValueIfNotNull("CONSTITUENCYSTATUSCODE", value)

            value = Me.EDUCATIONALDEGREECODEID
            dfi.SetValueIfNotNull("EDUCATIONALDEGREECODEID", value)

            ' Dates are sent as the string from ToStorageString rather than as FuzzyDate objects;
            ' SetValues accepts that string form through DataListStringValueToFuzzyDate.
            value = Me.STARTDATE.ToStorageString()
            dfi.SetValueIfNotNull("STARTDATE", value)

            value = Me.ENDDATE.ToStorageString()
            dfi.SetValueIfNotNull("ENDDATE", value)

            'save collection setup for one to many complex property
            value = Me.EDUCATIONALMAJOR
            ' Each row becomes its own DataFormItem, and the rows are sent as a DataFormItem
            ' array, which reverses the Items loop in SetValues. A Nothing array is passed on
            ' unchanged and an empty array gives an empty DataFormItem array, but a Nothing
            ' element makes the loop throw NullReferenceException.
            If ((value IsNot Nothing) AndAlso (Not value Is DBNull.Value)) Then
                Dim diArray = New List(Of DataFormItem)()
                For Each item As EDUCATIONALMAJOR_DATAITEM In value
                    Dim di = item.BuildDataFormItemForSave()
                    diArray.Add(di)
                Next
                value = diArray.ToArray()
            End If

            dfi.SetValueIfNotNull("EDUCATIONALMAJOR", value)

            'save collection setup for one to many complex property
            value = Me.EDUCATIONALMINOR
            ' Minor rows are saved by the same steps as the majors.
            If ((value IsNot Nothing) AndAlso (Not value Is DBNull.Value)) Then
                Dim diArray = New List(Of DataFormItem)()
                For Each item As EDUCATIONALMINOR_DATAITEM In value
                    Dim di = item.BuildDataFormItemForSave()
                    diArray.Add(di)
                Next
                value = diArray.ToArray()
            End If

            dfi.SetValueIfNotNull("EDUCATIONALMINOR", value)

            ' Always passed with a value, so a GPA that was never set goes out as 0, the same as a
            ' real 0.
            value = Me.GPA
            dfi.SetValueIfNotNull("GPA", value)

            value = Me.CLASSOF
            ' Boxes to Nothing when CLASSOF has no value, the same as the Guid? properties.
            dfi.SetValueIfNotNull("CLASSOF", value)

            value = Me.FRATERNITY
            dfi.SetValueIfNotNull("FRATERNITY", value)

            Return dfi
        End Function

        ''' <summary>
        ''' The override through which base-class code refills this object. It runs SetValues, so it
        ''' merges in the same way and does not clear fields that are missing from the item.
        ''' </summary>
        Public Overrides Sub [SetValuesFromDataFormItem](ByVal dataFormItem As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
            Me.SetValues(dataFormItem)
        End Sub

#Region "   Data Item class"
        ''' ----------------------------------------------------------------------------------------------------------
        ''' <summary>
        '''   EDUCATIONALMAJOR_DATAITEM - one major of the educational history.
        ''' </summary>
        ''' <remarks>
        ''' </remarks>
        Public NotInheritable Class EDUCATIONALMAJOR_DATAITEM

            '---- field storage ----
            ' scalar fields
            Private _ID As System.Guid?
            Private _EDUCATIONALMAJORCODEID As System.Guid?
            Private _COMMENT As System.String

#Region "   Public Scalar Properties "
            ''' <summary>
            ''' Stays Nothing when the row's ID key is absent, and then boxes to Nothing when the
            ''' row is saved.
            ''' </summary>
            Public Property ID As System.Guid?
                Get
                    Return _ID
                End Get
                Set(Value As System.Guid?)
                    _ID = Value
                End Set
            End Property

            Public Property EDUCATIONALMAJORCODEID As System.Guid?
                Get
                    Return _EDUCATIONALMAJORCODEID
                End Get
                Set(Value As System.Guid?)
                    _EDUCATIONALMAJORCODEID = Value
                End Set
            End Property

            Public Property COMMENT As System.String
                Get
                    Return _COMMENT
                End Get
                Set(Value As System.String)
                    _COMMENT = Value
                End Set
            End Property

#End Region

#Region "   Friend Methods "
            ''' <summary>
            ''' Reads ID, EDUCATIONALMAJORCODEID and COMMENT from one row of the parent's
            ''' EDUCATIONALMAJOR value. As in the parent's SetValues, a missing key leaves that
            ''' property unchanged, and the parent always calls this on a freshly constructed row.
            ''' </summary>
            Friend Sub SetValues(dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                Dim value As Object = Nothing
                Dim itemvalue As Object = Nothing
                Dim propertyValue As DataFormFieldValue = Nothing

                Dim ltStringVal As System.String = Nothing
                Dim ltGuidVal As System.Guid = Nothing
                Dim ltBoolVal As Boolean = Nothing
                Dim ltLongVal As Int64 = Nothing
                Dim ltIntVal As System.Int32 = Nothing
                Dim ltDateTimeVal As Date? = Nothing
                Dim ltfuzzyDate As FuzzyDate = Nothing
                ltGuidVal = System.Guid.Empty
                If (dfi.TryGetValueForPropertyAssignment("ID", ltGuidVal)) Then
                    Me.ID = ltGuidVal
                End If

                ltGuidVal = System.Guid.Empty
                If (dfi.TryGetValueForPropertyAssignment("EDUCATIONALMAJORCODEID", ltGuidVal)) Then
                    Me.EDUCATIONALMAJORCODEID = ltGuidVal
                End If

                ltStringVal = Nothing
                If (dfi.TryGetValueForPropertyAssignment("COMMENT", ltStringVal)) Then
                    Me.COMMENT = ltStringVal
                End If

            End Sub

            ''' <summary>
            ''' Builds one row for the parent's save. The parent calls it once per array element, in
            ''' array order, so the saved collection keeps the row order.
            ''' </summary>
            Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim dfi As DataFormItem = New DataFormItem()
                Dim value As Object = Nothing


                value = Me.ID
                dfi.SetValueIfNotNull("ID", value)

                value = Me.EDUCATIONALMAJORCODEID
                dfi.SetValueIfNotNull("EDUCATIONALMAJORCODEID", value)

                value = Me.COMMENT
                dfi.SetValueIfNotNull("COMMENT", value)

                Return dfi
            End Function
#End Region
        End Class

        ''' ----------------------------------------------------------------------------------------------------------
        ''' <summary>
        '''   EDUCATIONALMINOR_DATAITEM - one minor of the educational history.
        ''' </summary>
        ''' <remarks>
        ''' </remarks>
        Public NotInheritable Class EDUCATIONALMINOR_DATAITEM

            '---- field storage ----
            ' scalar fields
            Private _ID As System.Guid?
            ''' <summary>
            ''' The minor row keeps the name EDUCATIONALMAJORCODEID for its code, and it reads and
            ''' saves the value under that same key.
            ''' </summary>
            Private _EDUCATIONALMAJORCODEID As System.Guid?
            Private _COMMENT As System.String

#Region "   Public Scalar Properties "
            Public Property ID As System.Guid?
                Get
                    Return _ID
                End Get
                Set(Value As System.Guid?)
                    _ID = Value
                End Set
            End Property

            Public Property EDUCATIONALMAJORCODEID As System.Guid?
                Get
                    Return _EDUCATIONALMAJORCODEID
                End Get
                Set(Value As System.Guid?)
                    _EDUCATIONALMAJORCODEID = Value
                End Set
            End Property

            Public Property COMMENT As System.String
                Get
                    Return _COMMENT
                End Get
                Set(Value As System.String)
                    _COMMENT = Value
                End Set
            End Property

#End Region

#Region "   Friend Methods "
            ''' <summary>
            ''' Reads the same three keys as the major row, so either row class can read the other's
            ''' saved item.
            ''' </summary>
            Friend Sub SetValues(dfi As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem)
                Dim value As Object = Nothing
                Dim itemvalue As Object = Nothing
                Dim propertyValue As DataFormFieldValue = Nothing

                Dim ltStringVal As System.String = Nothing
                Dim ltGuidVal As System.Guid = Nothing
                Dim ltBoolVal As Boolean = Nothing
                Dim ltLongVal As Int64 = Nothing
                Dim ltIntVal As System.Int32 = Nothing
                Dim ltDateTimeVal As Date? = Nothing
                Dim ltfuzzyDate As FuzzyDate = Nothing
                ltGuidVal = System.Guid.Empty
                If (dfi.TryGetValueForPropertyAssignment("ID", ltGuidVal)) Then
                    Me.ID = ltGuidVal
                End If

                ltGuidVal = System.Guid.Empty
                If (dfi.TryGetValueForPropertyAssignment("EDUCATIONALMAJORCODEID", ltGuidVal)) Then
                    Me.EDUCATIONALMAJORCODEID = ltGuidVal
                End If

                ltStringVal = Nothing
                If (dfi.TryGetValueForPropertyAssignment("COMMENT", ltStringVal)) Then
                    Me.COMMENT = ltStringVal
                End If

            End Sub

            ''' <summary>
            ''' Builds one minor row for the parent's save, with one call per array element in
            ''' order.
            ''' </summary>
            Friend Function BuildDataFormItemForSave() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
                Dim dfi As DataFormItem = New DataFormItem()
                Dim value As Object = Nothing


                value = Me.ID
                dfi.SetValueIfNotNull("ID", value)

                value = Me.EDUCATIONALMAJORCODEID
                dfi.SetValueIfNotNull("EDUCATIONALMAJORCODEID", value)

                value = Me.COMMENT
                dfi.SetValueIfNotNull("COMMENT", value)

                Return dfi
            End Function
#End Region
        End Class

#End Region

    End Class

End Namespace
