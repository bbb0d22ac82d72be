' Carries the two filter settings for the correspondence process list: a site filter mode and an
' inactive flag. BuildDataFormItemForFilter turns them into a DataFormItem for the load request.
' CorrespondenceProcessList.GetRows calls that method only when a filter object is actually
' passed.
Imports System.Runtime.CompilerServices
Imports Eltelix.DorveTec.XmlTypes
Imports Eltelix.DorveTec.XmlTypes.DataForms

Namespace DataLists.TopLevel
	
	<System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0"),  _
     System.SerializableAttribute()>  _
    Public NotInheritable Class CorrespondenceProcessListFilterData
        
        ''' <summary>
        ''' This is a plain enum rather than a Nullable, so it never boxes to Nothing. Its starting
        ''' value is All_Sites, which is 0.
        ''' </summary>
        Private _SITEFILTERMODE As SITEFILTERMODEVALUES = SITEFILTERMODEVALUES.All_Sites
        
        ''' <summary>
        ''' This starts as False, so an untouched filter still boxes a Boolean for INCLUDEINACTIVE.
        ''' </summary>
        Private _INCLUDEINACTIVE As System.Nullable(Of Boolean) = false
        
        Public Property SITEFILTERMODE As SITEFILTERMODEVALUES
            Get
                Return Me._SITEFILTERMODE
            End Get
            Set
                Me._SITEFILTERMODE = value
            End Set
        End Property
        
        Public Property INCLUDEINACTIVE As System.Nullable(Of Boolean)
            Get
                Return Me._INCLUDEINACTIVE
            End Get
            Set
                Me._INCLUDEINACTIVE = value
            End Set
        End Property
        
        Friend Function BuildDataFormItemForFilter() As DataFormItem
            Dim item As DataFormItem = New DataFormItem
            Dim value As Object = Nothing
            value = Me.SITEFILTERMODE
            item.SetValueIfNotNull("SITEFILTERMODE", value)
            value = Me.INCLUDEINACTIVE
            item.SetValueIfNotNull("INCLUDEINACTIVE", value)
            ' When no value was stored, the method returns Nothing instead of an empty item.
            If ((item.Values Is Nothing)  _
                        OrElse (item.Values.Count = 0)) Then
                Return Nothing
            End If
            Return item
        End Function
        
        ''' <summary>
        ''' The boxed SITEFILTERMODE carries these numbers, 0 through 3. Renumbering or reordering
        ''' the members changes the value placed in the filter item.
        ''' </summary>
        Public Enum SITEFILTERMODEVALUES
            
            All_Sites = 0
            
            My_Site = 1
            
            My_SiteS_Branch = 2
            
            Selected_Sites = 3
        End Enum
    End Class
End Namespace
