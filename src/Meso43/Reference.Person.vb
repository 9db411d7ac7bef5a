' Defines data classes that XmlSerializer maps to and from elements in the MesoWebService43 XML
' namespace: a person record, its dwellings (wohnung), a key/text pair (Art43) and a
' representative link (gesetzlicherVertreter). Each class keeps every value in a private backing
' field. Each property setter writes that field and then calls the class's own
' RaisePropertyChanged with the property's name, so listeners hear about every assignment. The
' Order arguments, not declaration order, fix the element sequence on the wire. person refers to
' itself through ehepartner, mutter, vater, kinder and gesetzlicherVertreter.vertreter, so one
' instance can carry a nested tree of related records.
Namespace Meso43
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="MesoWebService43"),  _
     System.Serializable()>  _
    Partial Public Class wohnung
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' These backing fields hold values exactly as they were read or will be written, with no
        ''' validation or conversion. The Boolean fields have no companion Specified member, so the
        ''' serializer always writes them, and a missing element leaves them False. Because the
        ''' class is marked Serializable, runtime serialization copies these private fields, while
        ''' the XML serializer goes through the public properties instead.
        ''' </summary>
        Private abgemeldetVAWField As Boolean
        
        ''' <summary>
        ''' abmeldedatum, anmeldedatum, auszugsdatum and einzugsdatum are plain String fields, so
        ''' whatever text arrives is passed through unparsed. Any date parsing, ordering or range
        ''' check has to happen in the code that reads these values.
        ''' </summary>
        Private abmeldedatumField As String
        
        ''' <summary>
        ''' adresse and adresseUnstrukturiert are independent fields, and nothing here requires that
        ''' only one of them is set. A Nothing value is left out of the output, because IsNullable
        ''' is not set on these elements, while a non-Nothing value in both fields writes both
        ''' elements.
        ''' </summary>
        Private adresseField As adresse42
        
        Private adresseUnstrukturiertField As adresseUnstrukturiert
        
        Private aktuellField As Boolean
        
        Private angemeldetVAWField As Boolean
        
        Private anmeldedatumField As String
        
        ''' <summary>
        ''' art uses the same Art43 key/text type as gesetzlicherVertreter.art, so any change to
        ''' Art43 affects both places.
        ''' </summary>
        Private artField As Art43
        
        Private auszugsdatumField As String
        
        Private einzugsdatumField As String
        
        Private innerhalbField As Boolean
        
        Private nummerField As String
        
        Private sperrvermerkField As Boolean
        
        Private wohnungsgeberField As wohnungsgeber
        
        Private wohnungsidField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property abgemeldetVAW() As Boolean
            Get
                ' Order:=0 puts abgemeldetVAW first, and the serializer writes the children of
                ' wohnung strictly by Order 0 through 14. Once one member carries Order,
                ' XmlSerializer requires every serialized member of the class to carry it, so a
                ' new property needs its own Order value or the serializer cannot be built for
                ' this type.
                Return Me.abgemeldetVAWField
            End Get
            Set
                ' Every setter stores the value first and notifies second, so a handler that reads
                ' the property inside PropertyChanged already sees the new value.
                Me.abgemeldetVAWField = value
                ' There is no equality check before the event, so it fires on every assignment.
                ' For example, setting abgemeldetVAW to False twice raises two events, each with
                ' PropertyName "abgemeldetVAW".
                Me.RaisePropertyChanged("abgemeldetVAW")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property abmeldedatum() As String
            Get
                Return Me.abmeldedatumField
            End Get
            Set
                Me.abmeldedatumField = value
                ' Listeners match on this literal, so it must equal the property name exactly.
                ' Renaming abmeldedatum without changing the string would leave bindings watching
                ' a name that no longer exists.
                Me.RaisePropertyChanged("abmeldedatum")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property adresse() As adresse42
            Get
                ' The getter returns the stored adresse42 object itself. Changing that object's
                ' members does not pass through this setter, so no event is raised on the wohnung.
                Return Me.adresseField
            End Get
            Set
                Me.adresseField = value
                Me.RaisePropertyChanged("adresse")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property adresseUnstrukturiert() As adresseUnstrukturiert
            Get
                Return Me.adresseUnstrukturiertField
            End Get
            Set
                Me.adresseUnstrukturiertField = value
                ' The event name is the same text as the type name adresseUnstrukturiert, because
                ' the property is named after its type.
                Me.RaisePropertyChanged("adresseUnstrukturiert")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property aktuell() As Boolean
            Get
                Return Me.aktuellField
            End Get
            Set
                Me.aktuellField = value
                ' aktuell is a separate flag on each wohnung, and nothing in this class checks how
                ' many dwellings of one person have it set.
                Me.RaisePropertyChanged("aktuell")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property angemeldetVAW() As Boolean
            Get
                Return Me.angemeldetVAWField
            End Get
            Set
                Me.angemeldetVAWField = value
                Me.RaisePropertyChanged("angemeldetVAW")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
        Public Property anmeldedatum() As String
            Get
                Return Me.anmeldedatumField
            End Get
            Set
                Me.anmeldedatumField = value
                Me.RaisePropertyChanged("anmeldedatum")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)>  _
        Public Property art() As Art43
            Get
                ' The same Art43 instance may be assigned to several wohnung or
                ' gesetzlicherVertreter objects, and each of them writes its own copy of the
                ' element when serialized.
                Return Me.artField
            End Get
            Set
                Me.artField = value
                Me.RaisePropertyChanged("art")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=8)>  _
        Public Property auszugsdatum() As String
            Get
                Return Me.auszugsdatumField
            End Get
            Set
                Me.auszugsdatumField = value
                Me.RaisePropertyChanged("auszugsdatum")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=9)>  _
        Public Property einzugsdatum() As String
            Get
                Return Me.einzugsdatumField
            End Get
            Set
                Me.einzugsdatumField = value
                ' einzugsdatum sits at Order 9, after auszugsdatum at Order 8. The two dates are
                ' not compared anywhere here, so a move-out text earlier than the move-in text is
                ' stored as given.
                Me.RaisePropertyChanged("einzugsdatum")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=10)>  _
        Public Property innerhalb() As Boolean
            Get
                Return Me.innerhalbField
            End Get
            Set
                Me.innerhalbField = value
                Me.RaisePropertyChanged("innerhalb")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=11)>  _
        Public Property nummer() As String
            Get
                Return Me.nummerField
            End Get
            Set
                Me.nummerField = value
                ' nummer is a free string. An empty string is written as an empty element, while
                ' Nothing is left out of the output.
                Me.RaisePropertyChanged("nummer")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=12)>  _
        Public Property sperrvermerk() As Boolean
            Get
                Return Me.sperrvermerkField
            End Get
            Set
                Me.sperrvermerkField = value
                Me.RaisePropertyChanged("sperrvermerk")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=13)>  _
        Public Property wohnungsgeber() As wohnungsgeber
            Get
                Return Me.wohnungsgeberField
            End Get
            Set
                Me.wohnungsgeberField = value
                ' The wohnungsgeber object is held by reference. Edits inside it raise that
                ' object's own PropertyChanged, not this one.
                Me.RaisePropertyChanged("wohnungsgeber")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=14)>  _
        Public Property wohnungsid() As String
            Get
                Return Me.wohnungsidField
            End Get
            Set
                Me.wohnungsidField = value
                ' wohnungsid is the last element of wohnung (Order 14). A new member placed after
                ' it needs Order 15 or higher to keep the sequence unique.
                Me.RaisePropertyChanged("wohnungsid")
            End Set
        End Property
        
        ''' <summary>
        ''' VB backs this event with a hidden delegate field named PropertyChangedEvent, which
        ''' RaisePropertyChanged reads directly. That field stays Nothing until the first handler is
        ''' added.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Every setter in wohnung reports its change through this single method. It is Protected,
        ''' so a derived class can raise notifications the same way.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Copying the delegate into a local first means a handler removed on another thread
            ' between the check and the call cannot turn the call into a null dereference.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' Not applies to the whole Is comparison, so the call runs only when at least one
            ' handler is attached. With no handlers the method does nothing.
            If (Not (propertyChanged) Is Nothing) Then
                ' Handlers run synchronously on the setter's thread, with Me as sender. An
                ' exception thrown by a handler leaves the setter after the field has already been
                ' changed.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.Serializable(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="MesoWebService43")>  _
    Partial Public Class Art43
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' schluessel is serialized before text (Order 0 and 1). Both are free strings, and nothing
        ''' checks that the text belongs to the key.
        ''' </summary>
        Private schluesselField As String
        
        Private textField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property schluessel() As String
            Get
                Return Me.schluesselField
            End Get
            Set
                Me.schluesselField = value
                ' Setting schluessel does not touch text, so a listener that needs both has to
                ' wait for both notifications.
                Me.RaisePropertyChanged("schluessel")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property text() As String
            Get
                Return Me.textField
            End Get
            Set
                Me.textField = value
                Me.RaisePropertyChanged("text")
            End Set
        End Property
        
        ''' <summary>
        ''' Art43 keeps its own event and raiser, because its only base class is Object and no
        ''' notification code is shared between these classes.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' This uses the same copy-then-check pattern as in wohnung: with no subscribers the
            ' setter only stores the value.
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.Serializable(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="MesoWebService43")>  _
    Partial Public Class gesetzlicherVertreter
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' art classifies the representative with an Art43 key/text pair, and vertreter holds a
        ''' full person. Serializing one gesetzlicherVertreter therefore writes that person's whole
        ''' nested record.
        ''' </summary>
        Private artField As Art43
        
        Private vertreterField As person
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property vertreter() As person
            Get
                ' vertreter is a person whose own weitereGesetzlicheVertreter can again hold
                ' gesetzlicherVertreter entries, so this nesting repeats as deep as the data goes.
                Return Me.vertreterField
            End Get
            Set
                Me.vertreterField = value
                Me.RaisePropertyChanged("vertreter")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' The sender is the gesetzlicherVertreter, not the vertreter person, so listeners
                ' on the person object see nothing when this property is replaced.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="MesoWebService43"),  _
     System.Serializable()>  _
    Partial Public Class person
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Array fields such as this one map to repeated sibling elements, one per item, with no
        ''' wrapping element, because the properties use XmlElementAttribute rather than
        ''' XmlArrayAttribute.
        ''' </summary>
        Private dokumenteField() As dokument
        
        Private ehebeendigungField As ehebeendigung
        
        ''' <summary>
        ''' ehepartner, mutter, vater and kinder point to other person instances, and XmlSerializer
        ''' walks them as a tree. It throws on a graph that loops back, for example a child whose
        ''' mutter is the same object that lists that child in kinder.
        ''' </summary>
        Private ehepartnerField As person
        
        Private eheschliessungField As eheschliessung
        
        Private einwilligungenField() As einwilligung
        
        Private eomField As String
        
        Private euField As String
        
        Private exteomField As String
        
        Private familienstandField As familienstand
        
        ''' <summary>
        ''' fruehereNamen, geburtsname, name and weitereNamen all use the name type: one current
        ''' name, one birth name and two lists of any length.
        ''' </summary>
        Private fruehereNamenField() As name
        
        Private geburtsdatenField As geburtsdaten
        
        Private geburtsnameField As name
        
        Private geschlechtField As String
        
        Private kennzDeutscherAuslaenderField As String
        
        Private kinderField() As person
        
        Private mutterField As person
        
        Private nameField As name
        
        Private religionField As religion
        
        Private rufnamenField As String
        
        ''' <summary>
        ''' sperrenField and sperrvermerkeField share the sperre type but are separate lists,
        ''' written under different element names: sperren at Order 19 and sperrvermerke at Order
        ''' 20.
        ''' </summary>
        Private sperrenField() As sperre
        
        Private sperrvermerkeField() As sperre
        
        Private sprengstofferlaubnisseField() As sprengstofferlaubnis
        
        Private staatsangehoerigkeitenField() As staatsangehoerigkeit
        
        Private statusField As String
        
        Private sterbedatenField As sterbedaten
        
        Private steueridentifikationField As steueridentifikation
        
        ''' <summary>
        ''' titelField is a string array, so each title is written as its own titel element rather
        ''' than as one joined string.
        ''' </summary>
        Private titelField() As String
        
        Private vaterField As person
        
        Private vornamenField As String
        
        Private waffenerlaubnisseField() As waffenerlaubnis
        
        Private wahlrechtsausschluesseField() As wahlrechtsausschluss
        
        Private weitereGesetzlicheVertreterField() As gesetzlicherVertreter
        
        Private weitereNamenField() As name
        
        Private wohnungenField() As wohnung
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("dokumente", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=0)>  _
        Public Property dokumente() As dokument()
            Get
                ' The getter returns the stored array itself. Writing into one of its slots
                ' changes this person's data without a setter call and without a PropertyChanged
                ' event.
                Return Me.dokumenteField
            End Get
            Set
                ' With IsNullable:=true, a Nothing entry inside the array is written as a
                ' dokumente element marked xsi:nil instead of being dropped. A Nothing array
                ' writes no dokumente elements at all.
                Me.dokumenteField = value
                Me.RaisePropertyChanged("dokumente")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property ehebeendigung() As ehebeendigung
            Get
                Return Me.ehebeendigungField
            End Get
            Set
                Me.ehebeendigungField = value
                Me.RaisePropertyChanged("ehebeendigung")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property ehepartner() As person
            Get
                Return Me.ehepartnerField
            End Get
            Set
                Me.ehepartnerField = value
                ' Assigning ehepartner does not update the partner's own ehepartner field, so both
                ' sides must be set if both should refer to each other.
                Me.RaisePropertyChanged("ehepartner")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property eheschliessung() As eheschliessung
            Get
                Return Me.eheschliessungField
            End Get
            Set
                Me.eheschliessungField = value
                Me.RaisePropertyChanged("eheschliessung")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("einwilligungen", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=4)>  _
        Public Property einwilligungen() As einwilligung()
            Get
                Return Me.einwilligungenField
            End Get
            Set
                Me.einwilligungenField = value
                ' Replacing einwilligungen raises one event for the whole array. Changes to single
                ' entries inside it raise none.
                Me.RaisePropertyChanged("einwilligungen")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property eom() As String
            Get
                Return Me.eomField
            End Get
            Set
                Me.eomField = value
                Me.RaisePropertyChanged("eom")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
        Public Property eu() As String
            Get
                Return Me.euField
            End Get
            Set
                Me.euField = value
                Me.RaisePropertyChanged("eu")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)>  _
        Public Property exteom() As String
            Get
                Return Me.exteomField
            End Get
            Set
                Me.exteomField = value
                Me.RaisePropertyChanged("exteom")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=8)>  _
        Public Property familienstand() As familienstand
            Get
                Return Me.familienstandField
            End Get
            Set
                Me.familienstandField = value
                Me.RaisePropertyChanged("familienstand")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("fruehereNamen", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=9)>  _
        Public Property fruehereNamen() As name()
            Get
                Return Me.fruehereNamenField
            End Get
            Set
                Me.fruehereNamenField = value
                Me.RaisePropertyChanged("fruehereNamen")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=10)>  _
        Public Property geburtsdaten() As geburtsdaten
            Get
                Return Me.geburtsdatenField
            End Get
            Set
                Me.geburtsdatenField = value
                ' geburtsdaten sits at Order 10, between fruehereNamen (9) and geburtsname (11).
                ' Changing any of these numbers moves the element in the generated XML.
                Me.RaisePropertyChanged("geburtsdaten")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=11)>  _
        Public Property geburtsname() As name
            Get
                Return Me.geburtsnameField
            End Get
            Set
                Me.geburtsnameField = value
                Me.RaisePropertyChanged("geburtsname")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=12)>  _
        Public Property geschlecht() As String
            Get
                Return Me.geschlechtField
            End Get
            Set
                Me.geschlechtField = value
                Me.RaisePropertyChanged("geschlecht")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=13)>  _
        Public Property kennzDeutscherAuslaender() As String
            Get
                Return Me.kennzDeutscherAuslaenderField
            End Get
            Set
                Me.kennzDeutscherAuslaenderField = value
                Me.RaisePropertyChanged("kennzDeutscherAuslaender")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("kinder", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=14)>  _
        Public Property kinder() As person()
            Get
                ' For example, a kinder array holding two person objects is written as two
                ' consecutive kinder elements at position 14. Each contains a full nested person
                ' with its own parents, children and dwellings.
                Return Me.kinderField
            End Get
            Set
                Me.kinderField = value
                Me.RaisePropertyChanged("kinder")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=15)>  _
        Public Property mutter() As person
            Get
                Return Me.mutterField
            End Get
            Set
                Me.mutterField = value
                ' mutter and vater are single references. Setting either one does not add this
                ' person to that parent's kinder array.
                Me.RaisePropertyChanged("mutter")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=16)>  _
        Public Property name() As name
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
                ' The property, its type and the event name are all "name". Inside this class an
                ' unqualified name in an expression refers to this property.
                Me.RaisePropertyChanged("name")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=17)>  _
        Public Property religion() As religion
            Get
                Return Me.religionField
            End Get
            Set
                Me.religionField = value
                Me.RaisePropertyChanged("religion")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=18)>  _
        Public Property rufnamen() As String
            Get
                Return Me.rufnamenField
            End Get
            Set
                Me.rufnamenField = value
                Me.RaisePropertyChanged("rufnamen")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("sperren", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=19)>  _
        Public Property sperren() As sperre()
            Get
                Return Me.sperrenField
            End Get
            Set
                Me.sperrenField = value
                Me.RaisePropertyChanged("sperren")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("sperrvermerke", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=20)>  _
        Public Property sperrvermerke() As sperre()
            Get
                Return Me.sperrvermerkeField
            End Get
            Set
                Me.sperrvermerkeField = value
                ' Because both arrays hold sperre objects, the same sperre instance may appear in
                ' sperren and sperrvermerke, and it is then written once under each element name.
                Me.RaisePropertyChanged("sperrvermerke")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("sprengstofferlaubnisse", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=21)>  _
        Public Property sprengstofferlaubnisse() As sprengstofferlaubnis()
            Get
                Return Me.sprengstofferlaubnisseField
            End Get
            Set
                Me.sprengstofferlaubnisseField = value
                Me.RaisePropertyChanged("sprengstofferlaubnisse")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("staatsangehoerigkeiten", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=22)>  _
        Public Property staatsangehoerigkeiten() As staatsangehoerigkeit()
            Get
                Return Me.staatsangehoerigkeitenField
            End Get
            Set
                Me.staatsangehoerigkeitenField = value
                ' staatsangehoerigkeiten is the only nationality list here.
                ' kennzDeutscherAuslaender is a separate free string, and nothing keeps the two
                ' consistent.
                Me.RaisePropertyChanged("staatsangehoerigkeiten")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=23)>  _
        Public Property status() As String
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
                Me.RaisePropertyChanged("status")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=24)>  _
        Public Property sterbedaten() As sterbedaten
            Get
                Return Me.sterbedatenField
            End Get
            Set
                Me.sterbedatenField = value
                Me.RaisePropertyChanged("sterbedaten")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=25)>  _
        Public Property steueridentifikation() As steueridentifikation
            Get
                Return Me.steueridentifikationField
            End Get
            Set
                Me.steueridentifikationField = value
                Me.RaisePropertyChanged("steueridentifikation")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("titel", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=26)>  _
        Public Property titel() As String()
            Get
                ' For example, titel set to {"A", Nothing} writes <titel>A</titel> followed by a
                ' titel element with xsi:nil="true". Reading that back gives a two-item array
                ' whose second item is Nothing.
                Return Me.titelField
            End Get
            Set
                Me.titelField = value
                Me.RaisePropertyChanged("titel")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=27)>  _
        Public Property vater() As person
            Get
                Return Me.vaterField
            End Get
            Set
                Me.vaterField = value
                ' vater sits at Order 27, well after mutter at 15, so the two parents are not
                ' adjacent in the XML.
                Me.RaisePropertyChanged("vater")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=28)>  _
        Public Property vornamen() As String
            Get
                Return Me.vornamenField
            End Get
            Set
                Me.vornamenField = value
                Me.RaisePropertyChanged("vornamen")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("waffenerlaubnisse", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=29)>  _
        Public Property waffenerlaubnisse() As waffenerlaubnis()
            Get
                Return Me.waffenerlaubnisseField
            End Get
            Set
                Me.waffenerlaubnisseField = value
                Me.RaisePropertyChanged("waffenerlaubnisse")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("wahlrechtsausschluesse", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=30)>  _
        Public Property wahlrechtsausschluesse() As wahlrechtsausschluss()
            Get
                Return Me.wahlrechtsausschluesseField
            End Get
            Set
                Me.wahlrechtsausschluesseField = value
                Me.RaisePropertyChanged("wahlrechtsausschluesse")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("weitereGesetzlicheVertreter", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=31)>  _
        Public Property weitereGesetzlicheVertreter() As gesetzlicherVertreter()
            Get
                Return Me.weitereGesetzlicheVertreterField
            End Get
            Set
                Me.weitereGesetzlicheVertreterField = value
                ' Each gesetzlicherVertreter in this array brings its own Art43 and nested person,
                ' and the serializer writes them in array order.
                Me.RaisePropertyChanged("weitereGesetzlicheVertreter")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("weitereNamen", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=32)>  _
        Public Property weitereNamen() As name()
            Get
                Return Me.weitereNamenField
            End Get
            Set
                Me.weitereNamenField = value
                Me.RaisePropertyChanged("weitereNamen")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("wohnungen", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=33)>  _
        Public Property wohnungen() As wohnung()
            Get
                ' wohnungen is the last element of person (Order 33). Each wohnung inside it is
                ' written with its own ordering from 0 to 14.
                Return Me.wohnungenField
            End Get
            Set
                Me.wohnungenField = value
                ' Assigning a new array replaces the whole dwelling list in one step and raises a
                ' single "wohnungen" event, whatever the number of entries.
                Me.RaisePropertyChanged("wohnungen")
            End Set
        End Property
        
        ''' <summary>
        ''' person declares its own event, separate from those of wohnung, Art43 and
        ''' gesetzlicherVertreter. Subscribing here does not cover changes inside nested objects.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' With no handlers attached, the 34 setters of person only store their values and
            ' nothing else runs.
            If (Not (propertyChanged) Is Nothing) Then
                ' Handlers receive only the property name, not the old or new value, so a listener
                ' that needs the value must read it back from the sender.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
End Namespace
