' Defines XML-serializable data classes in the MesoWebService43 namespace: a search profile with
' an integer mandant, a derived profile that adds verfahrensnutzer, a mandant with name and
' nummer, and an ort with ags, name and schluessel, which ortGIS41 extends with extSchluessel.
' Each property setter stores the value and then calls its class's RaisePropertyChanged, which
' fires INotifyPropertyChanged to any subscribers. Derived classes reuse the protected helper of
' their base class. XmlInclude attributes register derived types so the serializer can write and
' read them in place of the base type, and the Order values fix the sequence of elements within
' each class.
Option Strict Off
Option Explicit On


Namespace Meso43
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="MesoWebService43"),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(suchprofilPerson))>  _
Partial Public Class suchprofil41
    Inherits suchprofil
    
    ''' <summary>
    ''' Holds the only member that suchprofil41 adds. It is Nothing until assigned, and then no
    ''' verfahrensnutzer element is written. The serializer writes base-class members before derived
    ''' ones, so this element follows mandant even though its Order is 0.
    ''' </summary>
    Private verfahrensnutzerField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
    Public Property verfahrensnutzer() As String
        Get
            Return Me.verfahrensnutzerField
        End Get
        Set
            Me.verfahrensnutzerField = value
            ' Calls the base class's protected helper because Visual Basic lets only the declaring
            ' class raise its PropertyChanged event.
            Me.RaisePropertyChanged("verfahrensnutzer")
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="MesoWebService43"),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(suchprofilPerson)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(suchprofil41))>  _
Partial Public Class suchprofil
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' An Integer defaults to 0, so an unassigned mandant is still written as an element holding 0
    ''' rather than left out.
    ''' </summary>
    Private mandantField As Integer
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
    Public Property mandant() As Integer
        Get
            Return Me.mandantField
        End Get
        Set
            Me.mandantField = value
            ' Fires on every assignment, including one that stores the value already held, so
            ' listeners must tolerate repeated notifications.
            Me.RaisePropertyChanged("mandant")
        End Set
    End Property
    
    ''' <summary>
    ''' Visual Basic backs this event with a hidden PropertyChangedEvent field that holds the
    ''' combined handler delegate; RaisePropertyChanged reads that field.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' Copies the delegate to a local so the null check and the call use the same handler list.
        ' Delegates are immutable, so a handler removed on another thread in between cannot make
        ' the call fail.
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        ' With no subscribers the field is Nothing and the notification is simply dropped.
        If (Not (propertyChanged) Is Nothing) Then
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="MesoWebService43")>  _
Partial Public Class mandant
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private nameField As String
    
    ''' <summary>
    ''' Defaults to 0 and, like mandant in suchprofil, is always serialized even when never
    ''' assigned.
    ''' </summary>
    Private nummerField As Integer
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
    Public Property name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
            Me.RaisePropertyChanged("name")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
    Public Property nummer() As Integer
        Get
            Return Me.nummerField
        End Get
        Set
            Me.nummerField = value
            ' Raised with the literal property name, so renaming the property requires updating
            ' this string too, or bound listeners will no longer match it.
            Me.RaisePropertyChanged("nummer")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChanged) Is Nothing) Then
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="MesoWebService43"),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(ortGIS41))>  _
Partial Public Class ort
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Kept as a string, so whatever text is assigned, including any leading zeros, round-trips
    ''' unchanged. While it is Nothing, the element is omitted.
    ''' </summary>
    Private agsField As String
    
    Private nameField As String
    
    ''' <summary>
    ''' Serialized third, after ags and name, as the Order values fix.
    ''' </summary>
    Private schluesselField As Integer
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
    Public Property ags() As String
        Get
            Return Me.agsField
        End Get
        Set
            Me.agsField = value
            Me.RaisePropertyChanged("ags")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
    Public Property name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
            Me.RaisePropertyChanged("name")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
    Public Property schluessel() As Integer
        Get
            Return Me.schluesselField
        End Get
        Set
            Me.schluesselField = value
            Me.RaisePropertyChanged("schluessel")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Uses the same snapshot-then-invoke pattern as suchprofil. ortGIS41 calls this inherited
    ''' method because it declares no event of its own.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChanged) Is Nothing) Then
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="MesoWebService43")>  _
Partial Public Class ortGIS41
    Inherits ort
    
    ''' <summary>
    ''' The only member that ortGIS41 adds. It is serialized after ort's three elements and omitted
    ''' while Nothing.
    ''' </summary>
    Private extSchluesselField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
    Public Property extSchluessel() As String
        Get
            Return Me.extSchluesselField
        End Get
        Set
            Me.extSchluesselField = value
            Me.RaisePropertyChanged("extSchluessel")
        End Set
    End Property
End Class


End Namespace
