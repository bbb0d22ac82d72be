' Collects optional filter values for a correspondence output data list and packs them into a
' DataFormItem for a list load request. Callers set any of the thirteen properties, which are
' plain pass-throughs to private backing fields with no validation. The Friend method
' BuildDataFormItemForFilter then copies each value into a new DataFormItem through
' SetValueIfNotNull, under a key spelled like the property. If the resulting item holds no values,
' the method returns Nothing instead of an empty item, so a caller can assign the result straight
' to a request's parameters.
Imports System.Runtime.CompilerServices
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace DataLists.TopLevel
	
	''' <summary>
	''' The class is sealed and marked Serializable, so an instance can go through .NET
	''' serialization and the field-to-key mapping in BuildDataFormItemForFilter cannot be changed
	''' by a subclass.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
     System.SerializableAttribute()>  _
    Public NotInheritable Class CorrespondenceOutputListFilterData
        
        ''' <summary>
        ''' This starts as Nothing. The other Guid and Date fields start the same way, unlike the
        ''' three exclude flags that follow.
        ''' </summary>
        Private _SELECTIONID As System.Nullable(Of System.Guid)
        
        ''' <summary>
        ''' This starts as False rather than Nothing, so EXCLUDEMAIL boxes to a real Boolean in
        ''' BuildDataFormItemForFilter even when no caller sets it. EXCLUDEPHONE and EXCLUDEEMAIL
        ''' behave the same way.
        ''' </summary>
        Private _EXCLUDEMAIL As System.Nullable(Of Boolean) = false
        
        Private _EXCLUDEPHONE As System.Nullable(Of Boolean) = false
        
        Private _EXCLUDEEMAIL As System.Nullable(Of Boolean) = false
        
        Private _NAMEFORMATPARAMETERID As System.Nullable(Of System.Guid)
        
        Private _ADDRESSPROCESSINGOPTIONID As System.Nullable(Of System.Guid)
        
        Private _PARAMETERSETID As System.Nullable(Of System.Guid)
        
        Private _OWNERID As System.Nullable(Of System.Guid)
        
        Private _STARTDATE As System.Nullable(Of Date)
        
        ''' <summary>
        ''' This field has no initializer, so it and the next two flags stay Nothing until a caller
        ''' assigns True or False.
        ''' </summary>
        Private _EXCLUDEDECEASED As System.Nullable(Of Boolean)
        
        Private _EXCLUDEINACTIVE As System.Nullable(Of Boolean)
        
        Private _INCLUDEHOUSEHOLDPROCESSING As System.Nullable(Of Boolean)
        
        Private _SEASONALDATE As System.Nullable(Of Date)
        
        Public Property SELECTIONID As System.Nullable(Of System.Guid)
            Get
                Return Me._SELECTIONID
            End Get
            Set
                Me._SELECTIONID = value
            End Set
        End Property
        
        Public Property EXCLUDEMAIL As System.Nullable(Of Boolean)
            Get
                Return Me._EXCLUDEMAIL
            End Get
            Set
                Me._EXCLUDEMAIL = value
            End Set
        End Property
        
        Public Property EXCLUDEPHONE As System.Nullable(Of Boolean)
            Get
                Return Me._EXCLUDEPHONE
            End Get
            Set
                Me._EXCLUDEPHONE = value
            End Set
        End Property
        
        Public Property EXCLUDEEMAIL As System.Nullable(Of Boolean)
            Get
                Return Me._EXCLUDEEMAIL
            End Get
            Set
                Me._EXCLUDEEMAIL = value
            End Set
        End Property
        
        Public Property NAMEFORMATPARAMETERID As System.Nullable(Of System.Guid)
            Get
                Return Me._NAMEFORMATPARAMETERID
            End Get
            Set
                Me._NAMEFORMATPARAMETERID = value
            End Set
        End Property
        
        Public Property ADDRESSPROCESSINGOPTIONID As System.Nullable(Of System.Guid)
            Get
                Return Me._ADDRESSPROCESSINGOPTIONID
            End Get
            Set
                Me._ADDRESSPROCESSINGOPTIONID = value
            End Set
        End Property
        
        Public Property PARAMETERSETID As System.Nullable(Of System.Guid)
            Get
                Return Me._PARAMETERSETID
            End Get
            Set
                Me._PARAMETERSETID = value
            End Set
        End Property
        
        Public Property OWNERID As System.Nullable(Of System.Guid)
            Get
                Return Me._OWNERID
            End Get
            Set
                Me._OWNERID = value
            End Set
        End Property
        
        Public Property STARTDATE As System.Nullable(Of Date)
            Get
                Return Me._STARTDATE
            End Get
            Set
                Me._STARTDATE = value
            End Set
        End Property
        
        Public Property EXCLUDEDECEASED As System.Nullable(Of Boolean)
            Get
                Return Me._EXCLUDEDECEASED
            End Get
            Set
                Me._EXCLUDEDECEASED = value
            End Set
        End Property
        
        Public Property EXCLUDEINACTIVE As System.Nullable(Of Boolean)
            Get
                Return Me._EXCLUDEINACTIVE
            End Get
            Set
                Me._EXCLUDEINACTIVE = value
            End Set
        End Property
        
        Public Property INCLUDEHOUSEHOLDPROCESSING As System.Nullable(Of Boolean)
            Get
                Return Me._INCLUDEHOUSEHOLDPROCESSING
            End Get
            Set
                Me._INCLUDEHOUSEHOLDPROCESSING = value
            End Set
        End Property
        
        Public Property SEASONALDATE As System.Nullable(Of Date)
            Get
                Return Me._SEASONALDATE
            End Get
            Set
                Me._SEASONALDATE = value
            End Set
        End Property
        
        ''' <summary>
        ''' Each property is read in turn and handed to SetValueIfNotNull with a literal key. The
        ''' keys are separate strings, so renaming a property leaves the key it is sent under
        ''' unchanged.
        ''' </summary>
        Friend Function BuildDataFormItemForFilter() As DataFormItem
            Dim item As DataFormItem = New DataFormItem
            ' One Object slot is reused for all thirteen reads. Assigning a Nullable to Object
            ' boxes it, and a Nullable with no value boxes to Nothing. For example, an unset
            ' SELECTIONID arrives as Nothing, while an untouched EXCLUDEMAIL arrives as a boxed
            ' False.
            Dim value As Object = Nothing
            value = Me.SELECTIONID
            item.SetValueIfNotNull("SELECTIONID", value)
            value = Me.EXCLUDEMAIL
            item.SetValueIfNotNull("EXCLUDEMAIL", value)
            value = Me.EXCLUDEPHONE
            item.SetValueIfNotNull("EXCLUDEPHONE", value)
            value = Me.EXCLUDEEMAIL
            item.SetValueIfNotNull("EXCLUDEEMAIL", value)
            value = Me.NAMEFORMATPARAMETERID
            item.SetValueIfNotNull("NAMEFORMATPARAMETERID", value)
            value = Me.ADDRESSPROCESSINGOPTIONID
            item.SetValueIfNotNull("ADDRESSPROCESSINGOPTIONID", value)
            value = Me.PARAMETERSETID
            item.SetValueIfNotNull("PARAMETERSETID", value)
            value = Me.OWNERID
            item.SetValueIfNotNull("OWNERID", value)
            value = Me.STARTDATE
            item.SetValueIfNotNull("STARTDATE", value)
            value = Me.EXCLUDEDECEASED
            item.SetValueIfNotNull("EXCLUDEDECEASED", value)
            value = Me.EXCLUDEINACTIVE
            item.SetValueIfNotNull("EXCLUDEINACTIVE", value)
            value = Me.INCLUDEHOUSEHOLDPROCESSING
            item.SetValueIfNotNull("INCLUDEHOUSEHOLDPROCESSING", value)
            value = Me.SEASONALDATE
            item.SetValueIfNotNull("SEASONALDATE", value)
            ' Values may be Nothing or an empty collection when nothing was stored. Both cases
            ' collapse to a single Nothing result, so callers never receive an item without
            ' values.
            If ((item.Values Is Nothing)  _
                        OrElse (item.Values.Count = 0)) Then
                Return Nothing
            End If
            Return item
        End Function
    End Class
End Namespace
