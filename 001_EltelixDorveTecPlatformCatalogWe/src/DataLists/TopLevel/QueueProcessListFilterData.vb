' Holds the single site filter mode for the queue process list and turns it into the request
' parameters that QueueProcessList.GetRows attaches.
Namespace DataLists.TopLevel

    <System.SerializableAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("BBMetalWeb", "2010.7.1.0")> _
    Public NotInheritable Class QueueProcessListFilterData

        Public Enum SITEFILTERMODEVALUES
            All_Sites = 0
            My_Site = 1
            My_SiteS_Branch = 2
            Selected_Sites = 3
        End Enum

        ''' <summary>
        ''' Defaults to All_Sites (0), so an untouched filter still carries a mode.
        ''' </summary>
        Private _SITEFILTERMODE As SITEFILTERMODEVALUES = SITEFILTERMODEVALUES.All_Sites
        Public Property SITEFILTERMODE() As SITEFILTERMODEVALUES
            Get
                Return _SITEFILTERMODE
            End Get
            Set(ByVal value As SITEFILTERMODEVALUES)
                _SITEFILTERMODE = value
            End Set
        End Property

        ''' <summary>
        ''' The boxed enum is never Nothing, so SITEFILTERMODE is always offered to
        ''' SetValueIfNotNull. Nothing is returned only if the form ends up with no values.
        ''' </summary>
        Friend Function BuildDataFormItemForFilter() As Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim retval As New Eltelix.DorveTec.XmlTypes.DataForms.DataFormItem
            Dim val As Object = Nothing
            val = Me.SITEFILTERMODE
            retval.SetValueIfNotNull("SITEFILTERMODE", val)
            If retval.Values Is Nothing OrElse retval.Values.Count = 0 Then
                Return Nothing
            End If
            Return retval
        End Function
    End Class

End Namespace
