Option Strict On
Option Explicit On


''' <summary>
''' The output of a smart query: its output fields, written like a query view's output.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_smartquery"),  _
 System.Serializable()>  _
Public Class SmartQueryOutput
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Backing array for OutputFields. It stays Nothing until the property is set, and the XML
    ''' serializer reads and writes it only through the property.
    ''' </summary>
    Private outputFieldsField() As QueryViewOutputField
    
    ''' <summary>
    ''' Serialized as an OutputFields wrapper element with one OutputField child per entry, written
    ''' first (Order 0). Because IsNullable is false, a Nothing entry is not written as an xsi:nil
    ''' element.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
     System.Xml.Serialization.XmlArrayItemAttribute("OutputField", IsNullable:=false)>  _
    Public Property OutputFields() As QueryViewOutputField()
        Get
            Return Me.outputFieldsField
        End Get
        Set
            ' The value is stored before the event is raised, so handlers already read the new
            ' array. The event fires even when the same array is assigned again.
            Me.outputFieldsField = value
            Me.RaisePropertyChanged("OutputFields")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' The property setters call this with their own property name. RaiseEvent does nothing when no
    ''' handler is attached.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Used when the smart query is implemented as a table-valued function, as a query view's
''' TVFImplementation is.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.225"),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="bb_dorvetec_smartquery"),  _
 System.Serializable()>  _
Public Class SmartQueryTableValuedFunction
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private createFunctionSQLField As String
    
    Private functionNameField As String
    
    ''' <summary>
    ''' CreateFunctionSQL is written as a child element, while FunctionName below is written as an
    ''' attribute of the enclosing element.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property CreateFunctionSQL() As String
        Get
            Return Me.createFunctionSQLField
        End Get
        Set
            Me.createFunctionSQLField = value
            Me.RaisePropertyChanged("CreateFunctionSQL")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property FunctionName() As String
        Get
            Return Me.functionNameField
        End Get
        Set
            ' As in every setter here, the field is stored first and the notification follows, so
            ' a listener sees the updated name.
            Me.functionNameField = value
            Me.RaisePropertyChanged("FunctionName")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
