' Defines plain data records that XmlSerializer maps to and from elements in the MesoWebService43
' XML namespace: a record with dates, an authority, a number and two binary payloads; an ending
' and a start of a marriage; a consent entry; a status code with its short and long texts; and a
' name record. Each class keeps one private backing field per property. Each setter stores the
' value first and then raises PropertyChanged with the property's name, so a handler that reads
' the property back sees the new value. The classes share no state: ehebeendigung and
' eheschliessung only hold references to person and staatsangehoerigkeit objects. In the XML,
' elements appear in the order given by each property's Order value.
Option Strict On
Option Explicit On


Namespace Meso43
    
    ''' <summary>
    ''' XmlType places the type in the MesoWebService43 namespace, while Form Unqualified on every
    ''' property writes the child elements without a namespace. Serializable allows runtime
    ''' serialization of the private fields. DebuggerStepThrough makes the debugger step over these
    ''' trivial accessors instead of into them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="MesoWebService43")>  _
    Public Class dokument
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Typed Art43, the same type as statusField, so art and status draw on the same set of
        ''' values.
        ''' </summary>
        Private artField As Art43
        
        ''' <summary>
        ''' Dates are held as strings, so XmlSerializer copies the element text unchanged, and this
        ''' class never parses or checks a date format.
        ''' </summary>
        Private ausstellungsdatumField As String
        
        Private behoerdeField As String
        
        ''' <summary>
        ''' Raw bytes. Because the bild property declares base64Binary, XmlSerializer writes them as
        ''' Base64 text and decodes them on read. A Nothing array leaves the element out.
        ''' </summary>
        Private bildField() As Byte
        
        Private gueltigkeitsdatumField As String
        
        Private nummerField As String
        
        Private statusField As Art43
        
        ''' <summary>
        ''' Handled exactly like bildField: raw bytes in memory, Base64 text in the XML.
        ''' </summary>
        Private unterschriftField() As Byte
        
        ''' <summary>
        ''' Order values 0 through 7 fix the element sequence in the XML regardless of declaration
        ''' order. XmlSerializer requires Order on either all or none of a type's serialized
        ''' members, so a property added here also needs an Order.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property art() As Art43
            Get
                Return Me.artField
            End Get
            Set
                Me.artField = value
                ' Raised after the assignment, so a handler sees the new value. It fires on every
                ' set, including a repeated assignment of the same value and each set
                ' XmlSerializer makes while deserializing.
                Me.RaisePropertyChanged("art")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property ausstellungsdatum() As String
            Get
                Return Me.ausstellungsdatumField
            End Get
            Set
                Me.ausstellungsdatumField = value
                Me.RaisePropertyChanged("ausstellungsdatum")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property behoerde() As String
            Get
                Return Me.behoerdeField
            End Get
            Set
                Me.behoerdeField = value
                Me.RaisePropertyChanged("behoerde")
            End Set
        End Property
        
        ''' <summary>
        ''' With DataType base64Binary, for example, the three bytes 1, 2, 3 travel as the text
        ''' AQID, and reading AQID back yields the same three bytes.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="base64Binary", Order:=3)>  _
        Public Property bild() As Byte()
            Get
                Return Me.bildField
            End Get
            Set
                Me.bildField = value
                Me.RaisePropertyChanged("bild")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property gueltigkeitsdatum() As String
            Get
                Return Me.gueltigkeitsdatumField
            End Get
            Set
                Me.gueltigkeitsdatumField = value
                Me.RaisePropertyChanged("gueltigkeitsdatum")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property nummer() As String
            Get
                Return Me.nummerField
            End Get
            Set
                Me.nummerField = value
                Me.RaisePropertyChanged("nummer")
            End Set
        End Property
        
        ''' <summary>
        ''' status is typed Art43 like art but is written sixth, as its own element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
        Public Property status() As Art43
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
                Me.RaisePropertyChanged("status")
            End Set
        End Property
        
        ''' <summary>
        ''' Last element (Order 7). It is Base64-encoded the same way as bild, e.g. bytes 1, 2, 3
        ''' become AQID.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, DataType:="base64Binary", Order:=7)>  _
        Public Property unterschrift() As Byte()
            Get
                Return Me.unterschriftField
            End Get
            Set
                Me.unterschriftField = value
                Me.RaisePropertyChanged("unterschrift")
            End Set
        End Property
        
        ''' <summary>
        ''' This event is what satisfies INotifyPropertyChanged. With no subscribers, RaiseEvent
        ''' does nothing, so setters also work when nobody listens.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected, so a derived class can also raise notifications. The name is passed on
        ''' unchecked, so a string that matches no property still reaches listeners as is.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Same pattern as dokument. Elements serialize in the order aktenzeichen, art, behoerde,
    ''' datum, partner.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="MesoWebService43")>  _
    Public Class ehebeendigung
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private aktenzeichenField As String
        
        Private artField As Art43
        
        Private behoerdeField As String
        
        Private datumField As String
        
        ''' <summary>
        ''' Holds a reference to a person object. Later changes made inside that person are not
        ''' reported through this class's PropertyChanged; only replacing the whole reference is.
        ''' </summary>
        Private partnerField As person
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property aktenzeichen() As String
            Get
                Return Me.aktenzeichenField
            End Get
            Set
                Me.aktenzeichenField = value
                Me.RaisePropertyChanged("aktenzeichen")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property art() As Art43
            Get
                Return Me.artField
            End Get
            Set
                Me.artField = value
                Me.RaisePropertyChanged("art")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property behoerde() As String
            Get
                Return Me.behoerdeField
            End Get
            Set
                Me.behoerdeField = value
                Me.RaisePropertyChanged("behoerde")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property datum() As String
            Get
                Return Me.datumField
            End Get
            Set
                Me.datumField = value
                Me.RaisePropertyChanged("datum")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property partner() As person
            Get
                Return Me.partnerField
            End Get
            Set
                Me.partnerField = value
                ' Fires when the reference is replaced, not when members of the referenced person
                ' change.
                Me.RaisePropertyChanged("partner")
            End Set
        End Property
        
        ''' <summary>
        ''' Each class declares its own event and raiser, so subscribing to one instance reports
        ''' nothing about the objects it references.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Same pattern again. Elements serialize in the order aktenzeichen, behoerde, datum, land,
    ''' ort.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="MesoWebService43")>  _
    Public Class eheschliessung
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private aktenzeichenField As String
        
        Private behoerdeField As String
        
        Private datumField As String
        
        ''' <summary>
        ''' Typed staatsangehoerigkeit, a nested object, so land serializes as a child element with
        ''' its own contents rather than as text.
        ''' </summary>
        Private landField As staatsangehoerigkeit
        
        Private ortField As String
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property aktenzeichen() As String
            Get
                Return Me.aktenzeichenField
            End Get
            Set
                Me.aktenzeichenField = value
                Me.RaisePropertyChanged("aktenzeichen")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property behoerde() As String
            Get
                Return Me.behoerdeField
            End Get
            Set
                Me.behoerdeField = value
                Me.RaisePropertyChanged("behoerde")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property datum() As String
            Get
                Return Me.datumField
            End Get
            Set
                Me.datumField = value
                Me.RaisePropertyChanged("datum")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property land() As staatsangehoerigkeit
            Get
                Return Me.landField
            End Get
            Set
                Me.landField = value
                ' Like partner in ehebeendigung, this fires only when the land reference is
                ' replaced.
                Me.RaisePropertyChanged("land")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property ort() As String
            Get
                Return Me.ortField
            End Get
            Set
                Me.ortField = value
                Me.RaisePropertyChanged("ort")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Holds two elements: art, which uses the same Art43 type as the other classes, and datum,
    ''' which is kept as text.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="MesoWebService43")>  _
    Public Class einwilligung
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private artField As Art43
        
        Private datumField As String
        
        ''' <summary>
        ''' An Art43 reference serializes as a nested element when set and is left out when Nothing.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property art() As Art43
            Get
                Return Me.artField
            End Get
            Set
                Me.artField = value
                Me.RaisePropertyChanged("art")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property datum() As String
            Get
                Return Me.datumField
            End Get
            Set
                Me.datumField = value
                Me.RaisePropertyChanged("datum")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Three elements in the order kurzform, schluessel, text. Only schluessel is a value type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="MesoWebService43")>  _
    Public Class familienstand
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private kurzformField As String
        
        ''' <summary>
        ''' Integer is a value type, so XmlSerializer always writes it. A new, never-assigned
        ''' instance serializes schluessel as 0, whereas the string fields are left out while
        ''' Nothing.
        ''' </summary>
        Private schluesselField As Integer
        
        Private textField As String
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property kurzform() As String
            Get
                Return Me.kurzformField
            End Get
            Set
                Me.kurzformField = value
                Me.RaisePropertyChanged("kurzform")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property schluessel() As Integer
            Get
                Return Me.schluesselField
            End Get
            Set
                ' An Integer assignment cannot be Nothing. Reading a missing or empty schluessel
                ' element therefore cannot yield an absent value: a missing element leaves the
                ' default of 0.
                Me.schluesselField = value
                Me.RaisePropertyChanged("schluessel")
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
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' The fields run in the order aktenzeichen, art, behoerde, datum, name, nameUnstrukturiert,
    ''' namenszusatz. The Order values 0 to 6 keep this sequence in the XML.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="MesoWebService43")>  _
    Public Class name
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private aktenzeichenField As String
        
        Private artField As Art43
        
        Private behoerdeField As String
        
        Private datumField As String
        
        ''' <summary>
        ''' Backs name1, which carries the XML element called name. Code and XML therefore use
        ''' different identifiers for the same value.
        ''' </summary>
        Private name1Field As String
        
        Private nameUnstrukturiertField As String
        
        Private namenszusatzField As String
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property aktenzeichen() As String
            Get
                Return Me.aktenzeichenField
            End Get
            Set
                Me.aktenzeichenField = value
                Me.RaisePropertyChanged("aktenzeichen")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property art() As Art43
            Get
                Return Me.artField
            End Get
            Set
                Me.artField = value
                Me.RaisePropertyChanged("art")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property behoerde() As String
            Get
                Return Me.behoerdeField
            End Get
            Set
                Me.behoerdeField = value
                Me.RaisePropertyChanged("behoerde")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property datum() As String
            Get
                Return Me.datumField
            End Get
            Set
                Me.datumField = value
                Me.RaisePropertyChanged("datum")
            End Set
        End Property
        
        ''' <summary>
        ''' The first attribute argument sets the element name to name. Code reads and writes name1,
        ''' while the XML element inside this type is name. Renaming the property leaves the XML
        ''' unchanged as long as this argument stays.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("name", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property name1() As String
            Get
                Return Me.name1Field
            End Get
            Set
                Me.name1Field = value
                ' The notification carries name1, the property's identifier, not the XML element
                ' name. Listeners and bindings must match on name1.
                Me.RaisePropertyChanged("name1")
            End Set
        End Property
        
        ''' <summary>
        ''' A separate element next to name. The class does not link the two, so setting one never
        ''' updates or clears the other.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property nameUnstrukturiert() As String
            Get
                Return Me.nameUnstrukturiertField
            End Get
            Set
                Me.nameUnstrukturiertField = value
                Me.RaisePropertyChanged("nameUnstrukturiert")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
        Public Property namenszusatz() As String
            Get
                Return Me.namenszusatzField
            End Get
            Set
                Me.namenszusatzField = value
                ' Like every setter here, this raises the event with the exact property
                ' identifier, here namenszusatz.
                Me.RaisePropertyChanged("namenszusatz")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Builds a new PropertyChangedEventArgs on each call and passes Me as sender, so a handler
        ''' shared across instances can tell which record changed.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
