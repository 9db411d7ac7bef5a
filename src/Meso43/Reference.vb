' Plain data classes describe addresses for XML exchange in the MesoWebService43 namespace. They
' come in two forms: adresse42 is a structured form that nests ort42, strasseGIS41 and
' staatsangehoerigkeit objects, and adresseUnstrukturiert holds free text lines plus the same
' staatsangehoerigkeit type. Every property setter stores its value and then raises
' PropertyChanged with the property's own name, so the objects can back data binding. XmlElement
' Order numbers fix the element sequence that XmlSerializer writes and expects. strasseGIS41
' extends strasse and reuses the base class's event and raise method instead of declaring its own.
Option Strict On
Option Explicit On


Namespace Meso43
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="MesoWebService43")>  _
    Partial Public Class adresse42
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' There is no constructor, so string and object fields start as Nothing, the Integer field
        ''' starts at 0 and the Boolean field starts at False. XmlSerializer leaves out elements for
        ''' Nothing values because none of them sets IsNullable.
        ''' </summary>
        Private adresszusatzField As String
        
        Private alphaField As String
        
        ''' <summary>
        ''' Being a value type, exakt is always written on serialization, so a reader cannot tell an
        ''' unset False from an explicit False.
        ''' </summary>
        Private exaktField As Boolean
        
        ''' <summary>
        ''' Only whole numbers fit here; if the element text is not a valid integer, XmlSerializer
        ''' fails during deserialization.
        ''' </summary>
        Private hausnummerField As Integer
        
        Private hausnummerzusatzField As String
        
        ''' <summary>
        ''' adresseUnstrukturiert.land uses the same type, so one staatsangehoerigkeit instance can
        ''' be shared by reference between both address forms, and an edit made through one is seen
        ''' through the other.
        ''' </summary>
        Private landField As staatsangehoerigkeit
        
        ''' <summary>
        ''' Edits inside the ort42 object raise that object's own PropertyChanged, not this class's;
        ''' only replacing the whole reference raises "ort" here.
        ''' </summary>
        Private ortField As ort42
        
        Private postleitzahlField As String
        
        ''' <summary>
        ''' The field is typed as the derived strasseGIS41, so a plain strasse instance cannot be
        ''' assigned to it.
        ''' </summary>
        Private strasseField As strasseGIS41
        
        ''' <summary>
        ''' Order makes this element first in the sequence, and the other properties follow as 1
        ''' through 8. Renumbering them changes the XML layout that readers expect. Unqualified
        ''' means the child elements carry no namespace even though the type lives in
        ''' MesoWebService43. For example, an instance with only hausnummer = 12 set serializes as
        ''' exakt (False) followed by hausnummer (12).
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property adresszusatz() As String
            Get
                Return Me.adresszusatzField
            End Get
            Set
                ' The value is assigned before the event is raised, so handlers that read the
                ' property see the new value. Because no comparison is made, assigning the same
                ' value again still raises the event.
                Me.adresszusatzField = value
                ' The string must match the property name exactly; binding clients look properties
                ' up by this text, so renaming the property without changing the string silently
                ' breaks their updates.
                Me.RaisePropertyChanged("adresszusatz")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property alpha() As String
            Get
                Return Me.alphaField
            End Get
            Set
                Me.alphaField = value
                Me.RaisePropertyChanged("alpha")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property exakt() As Boolean
            Get
                Return Me.exaktField
            End Get
            Set
                Me.exaktField = value
                Me.RaisePropertyChanged("exakt")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property hausnummer() As Integer
            Get
                Return Me.hausnummerField
            End Get
            Set
                Me.hausnummerField = value
                Me.RaisePropertyChanged("hausnummer")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property hausnummerzusatz() As String
            Get
                Return Me.hausnummerzusatzField
            End Get
            Set
                Me.hausnummerzusatzField = value
                Me.RaisePropertyChanged("hausnummerzusatz")
            End Set
        End Property
        
        ''' <summary>
        ''' Replacing the object raises "land", but changing land.text through the existing
        ''' reference raises the event only on the staatsangehoerigkeit instance.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property land() As staatsangehoerigkeit
            Get
                Return Me.landField
            End Get
            Set
                Me.landField = value
                Me.RaisePropertyChanged("land")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
        Public Property ort() As ort42
            Get
                Return Me.ortField
            End Get
            Set
                Me.ortField = value
                Me.RaisePropertyChanged("ort")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)>  _
        Public Property postleitzahl() As String
            Get
                Return Me.postleitzahlField
            End Get
            Set
                Me.postleitzahlField = value
                Me.RaisePropertyChanged("postleitzahl")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=8)>  _
        Public Property strasse() As strasseGIS41
            Get
                Return Me.strasseField
            End Get
            Set
                Me.strasseField = value
                Me.RaisePropertyChanged("strasse")
            End Set
        End Property
        
        ''' <summary>
        ''' Handlers attach per instance; nested objects keep their own subscriber lists and do not
        ''' forward events to the parent.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Every setter funnels through here. VB's RaiseEvent does nothing when no handler is
        ''' attached, so objects work without subscribers. Handlers run synchronously inside the
        ''' setter, so an exception thrown by a handler propagates out of the property assignment
        ''' after the field has already changed.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="MesoWebService43")>  _
    Partial Public Class staatsangehoerigkeit
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' All three fields are strings that start as Nothing and are omitted from the XML until
        ''' they are set.
        ''' </summary>
        Private adjektivField As String
        
        Private kennzeichenField As String
        
        Private textField As String
        
        ''' <summary>
        ''' This class has its own sequence of Order values 0 to 2, independent of the classes that
        ''' embed it.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property adjektiv() As String
            Get
                Return Me.adjektivField
            End Get
            Set
                Me.adjektivField = value
                Me.RaisePropertyChanged("adjektiv")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property kennzeichen() As String
            Get
                Return Me.kennzeichenField
            End Get
            Set
                ' Assign first, then notify, using the same pattern as every other setter in these
                ' classes.
                Me.kennzeichenField = value
                Me.RaisePropertyChanged("kennzeichen")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property text() As String
            Get
                Return Me.textField
            End Get
            Set
                Me.textField = value
                Me.RaisePropertyChanged("text")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' This type follows the same notification scheme as adresse42, with its own separate
        ''' event.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.Serializable(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="MesoWebService43"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0")>  _
    Partial Public Class ort42
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' These fields mix string values with one Integer key; each starts as Nothing, or 0 for
        ''' schluessel.
        ''' </summary>
        Private agsField As String
        
        Private anzeigenameField As String
        
        Private extSchluesselField As String
        
        Private gemeindenameField As String
        
        Private nameField As String
        
        Private schluesselField As Integer
        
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
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property anzeigename() As String
            Get
                Return Me.anzeigenameField
            End Get
            Set
                Me.anzeigenameField = value
                Me.RaisePropertyChanged("anzeigename")
            End Set
        End Property
        
        ''' <summary>
        ''' This is a separate member from strasseGIS41.extSchluessel despite the shared name; the
        ''' two are stored and notified independently.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property extSchluessel() As String
            Get
                Return Me.extSchluesselField
            End Get
            Set
                Me.extSchluesselField = value
                Me.RaisePropertyChanged("extSchluessel")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property gemeindename() As String
            Get
                Return Me.gemeindenameField
            End Get
            Set
                Me.gemeindenameField = value
                Me.RaisePropertyChanged("gemeindename")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property name() As String
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
                Me.RaisePropertyChanged("name")
            End Set
        End Property
        
        ''' <summary>
        ''' As an Integer, schluessel is always serialized and reads 0 when it was never set or when
        ''' the element was absent on input.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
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
        ''' Subscribers to an ort42 are told only about changes to its six own properties.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.Serializable(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="MesoWebService43")>  _
    Partial Public Class strasseGIS41
        Inherits strasse
        
        ''' <summary>
        ''' This is the only member added by the derived class. It declares no event of its own and
        ''' relies on the one inherited from strasse.
        ''' </summary>
        Private extSchluesselField As String
        
        ''' <summary>
        ''' Order 0 here counts only within strasseGIS41. XmlSerializer writes the inherited name
        ''' and schluessel elements before this one, so the element sequence is name, schluessel,
        ''' extSchluessel.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property extSchluessel() As String
            Get
                Return Me.extSchluesselField
            End Get
            Set
                Me.extSchluesselField = value
                ' This calls the base class's Protected RaisePropertyChanged, so extSchluessel
                ' changes reach handlers attached to strasse.PropertyChanged. Making that method
                ' Private would break this line.
                Me.RaisePropertyChanged("extSchluessel")
            End Set
        End Property
    End Class
    
    <System.Xml.Serialization.XmlIncludeAttribute(GetType(strasseGIS41)),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="MesoWebService43")>  _
    Partial Public Class strasse
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The XmlInclude on this class lets the serializer accept a strasseGIS41 where a strasse
        ''' is declared; it marks such an instance with an xsi:type attribute.
        ''' </summary>
        Private nameField As String
        
        ''' <summary>
        ''' The Integer key starts at 0 and is always emitted, in the same way as ort42.schluessel.
        ''' </summary>
        Private schluesselField As Integer
        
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
        
        ''' <summary>
        ''' schluessel is the second element, at Order 1; the derived class's extra element comes
        ''' after it.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property schluessel() As Integer
            Get
                Return Me.schluesselField
            End Get
            Set
                Me.schluesselField = value
                Me.RaisePropertyChanged("schluessel")
            End Set
        End Property
        
        ''' <summary>
        ''' This single event serves both strasse and strasseGIS41 instances.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected rather than Private because strasseGIS41's setter must be able to call it.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.Serializable(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="MesoWebService43"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0")>  _
    Partial Public Class adresseUnstrukturiert
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The fields hold a country object plus five text lines, each starting as Nothing; there
        ''' is no sixth slot, so text beyond five lines has nowhere to go.
        ''' </summary>
        Private landField As staatsangehoerigkeit
        
        Private zeile1Field As String
        
        Private zeile2Field As String
        
        Private zeile3Field As String
        
        Private zeile4Field As String
        
        Private zeile5Field As String
        
        ''' <summary>
        ''' Here land comes first, at Order 0, whereas in adresse42 it sits at Order 5, so the two
        ''' address forms place the shared element differently.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property land() As staatsangehoerigkeit
            Get
                Return Me.landField
            End Get
            Set
                Me.landField = value
                Me.RaisePropertyChanged("land")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property zeile1() As String
            Get
                Return Me.zeile1Field
            End Get
            Set
                ' Lines are stored as given with no trimming or validation; an empty string is
                ' serialized as an empty element, while Nothing is omitted.
                Me.zeile1Field = value
                Me.RaisePropertyChanged("zeile1")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property zeile2() As String
            Get
                Return Me.zeile2Field
            End Get
            Set
                Me.zeile2Field = value
                Me.RaisePropertyChanged("zeile2")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property zeile3() As String
            Get
                Return Me.zeile3Field
            End Get
            Set
                Me.zeile3Field = value
                Me.RaisePropertyChanged("zeile3")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property zeile4() As String
            Get
                Return Me.zeile4Field
            End Get
            Set
                Me.zeile4Field = value
                Me.RaisePropertyChanged("zeile4")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property zeile5() As String
            Get
                Return Me.zeile5Field
            End Get
            Set
                Me.zeile5Field = value
                Me.RaisePropertyChanged("zeile5")
            End Set
        End Property
        
        ''' <summary>
        ''' Handlers see each line change separately; setting all five lines raises five events.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' This follows the same raise pattern as the other classes: it does nothing without
        ''' subscribers and runs handlers synchronously inside the setter.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
