' Defines six classes that XmlSerializer maps to and from elements of the MesoWebService43
' namespace, each holding one record as private fields behind public properties. On reading, the
' serializer creates an instance and assigns each property through its setter. On writing, it
' reads the getters in the sequence fixed by the Order values. Every setter stores the value first
' and then calls the class's own RaisePropertyChanged, so listeners see the new value when they
' are notified. The classes share no state; sterbedaten and geburtsdaten both use
' staatsangehoerigkeit, and sperre and sprengstofferlaubnis both use Art43.
Option Strict On
Option Explicit On


Namespace Meso43
    
    ''' <summary>
    ''' XmlType puts the type in the MesoWebService43 namespace, while Form Unqualified on each
    ''' member leaves its child elements in no namespace. Once any member carries an Order value,
    ''' XmlSerializer requires one on every serialized member, so a new property here needs one too,
    ''' for example Order:=5, or building the serializer fails. DebuggerStepThrough makes the
    ''' debugger step over these members.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="MesoWebService43")>  _
    Public Class sterbedaten
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Stays Nothing when the element is absent from the input, and a Nothing string is left
        ''' out of the output rather than written as an empty element.
        ''' </summary>
        Private aktenzeichenField As String
        
        Private behoerdeField As String
        
        ''' <summary>
        ''' Typed as staatsangehoerigkeit, so the element's content is read as a value of that type
        ''' instead of as plain text.
        ''' </summary>
        Private landField As staatsangehoerigkeit
        
        Private ortField As String
        
        ''' <summary>
        ''' Kept as text: no parsing or format check happens here, so whatever characters arrive are
        ''' returned and written back unchanged.
        ''' </summary>
        Private sterbetagField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property aktenzeichen() As String
            Get
                Return Me.aktenzeichenField
            End Get
            Set
                ' Stores before notifying, so a handler that reads aktenzeichen during the event
                ' already sees the new value; with no equality check, assigning the same text
                ' again still raises the event.
                Me.aktenzeichenField = value
                ' The name is a literal string; renaming the property without changing it here
                ' would make bound listeners refresh the wrong member or none.
                Me.RaisePropertyChanged("aktenzeichen")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property land() As staatsangehoerigkeit
            Get
                Return Me.landField
            End Get
            Set
                Me.landField = value
                Me.RaisePropertyChanged("land")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property ort() As String
            Get
                Return Me.ortField
            End Get
            Set
                Me.ortField = value
                Me.RaisePropertyChanged("ort")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property sterbetag() As String
            Get
                Return Me.sterbetagField
            End Get
            Set
                Me.sterbetagField = value
                Me.RaisePropertyChanged("sterbetag")
            End Set
        End Property
        
        ''' <summary>
        ''' Visual Basic keeps the handler list for this event in the hidden field
        ''' PropertyChangedEvent, which RaisePropertyChanged reads directly.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected, so a derived class can notify for its own properties; callers must pass the
        ''' exact property name.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Copies the delegate into a local first, so a handler removed on another thread
            ' between the check and the call cannot leave the call with Nothing.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' While XmlSerializer fills a freshly created instance, no handler can be attached
            ' yet, so the setters run through here without notifying anyone.
            If (Not (propertyChanged) Is Nothing) Then
                ' Passing Me as sender lets one handler attached to several records tell which one
                ' changed.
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
    Public Class sperre
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The sperre class writes seven elements in Order 0 to 6, mixing text, an Art43 value and
        ''' a Boolean.
        ''' </summary>
        Private aktenzeichenField As String
        
        ''' <summary>
        ''' Same type as sprengstofferlaubnis.art, so a change to Art43 affects both records.
        ''' </summary>
        Private artField As Art43
        
        ''' <summary>
        ''' A Boolean cannot be Nothing: if the element is missing on input, the field stays False,
        ''' and on output the element is always written, so an absent value and an explicit false
        ''' look the same to callers.
        ''' </summary>
        Private auskunftssperreField As Boolean
        
        Private behoerdeField As String
        
        Private bemerkungenField As String
        
        ''' <summary>
        ''' bis and von are independent strings; nothing here checks that either is set or that one
        ''' comes before the other.
        ''' </summary>
        Private bisField As String
        
        Private vonField As String
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property art() As Art43
            Get
                Return Me.artField
            End Get
            Set
                ' Raises a notification for art even when the new value equals the old one.
                Me.artField = value
                Me.RaisePropertyChanged("art")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property auskunftssperre() As Boolean
            Get
                Return Me.auskunftssperreField
            End Get
            Set
                Me.auskunftssperreField = value
                Me.RaisePropertyChanged("auskunftssperre")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property behoerde() As String
            Get
                Return Me.behoerdeField
            End Get
            Set
                Me.behoerdeField = value
                Me.RaisePropertyChanged("behoerde")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property bemerkungen() As String
            Get
                Return Me.bemerkungenField
            End Get
            Set
                Me.bemerkungenField = value
                Me.RaisePropertyChanged("bemerkungen")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property bis() As String
            Get
                Return Me.bisField
            End Get
            Set
                Me.bisField = value
                Me.RaisePropertyChanged("bis")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
        Public Property von() As String
            Get
                Return Me.vonField
            End Get
            Set
                Me.vonField = value
                Me.RaisePropertyChanged("von")
            End Set
        End Property
        
        ''' <summary>
        ''' Each class declares its own event and raiser, so a subscription on a sperre instance
        ''' receives nothing from other records.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Reading PropertyChangedEvent once takes a snapshot of the subscriber list; a handler
            ' added during this call runs only on the next change.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' Handlers run synchronously on the setter's thread, so an exception thrown by one
                ' skips the remaining handlers and propagates out of the property assignment.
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
    Public Class sprengstofferlaubnis
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The sprengstofferlaubnis class puts three abmelde elements at Order 0 to 2, three
        ''' anmelde elements at 3 to 5 and art at 6; a member inserted between them needs an Order
        ''' value that places it where the receiving side expects it.
        ''' </summary>
        Private abmeldeaktenzeichenField As String
        
        Private abmeldebehoerdeField As String
        
        ''' <summary>
        ''' Held as text like abmeldedatum's siblings, so it is never parsed or compared with
        ''' anmeldedatum.
        ''' </summary>
        Private abmeldedatumField As String
        
        Private anmeldeaktenzeichenField As String
        
        Private anmeldebehoerdeField As String
        
        Private anmeldedatumField As String
        
        ''' <summary>
        ''' Mapped through the same Art43 definition as sperre.art.
        ''' </summary>
        Private artField As Art43
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property abmeldeaktenzeichen() As String
            Get
                Return Me.abmeldeaktenzeichenField
            End Get
            Set
                ' Each setter is independent: setting the anmelde values neither clears nor
                ' updates the abmelde values, so a partly filled record is possible.
                Me.abmeldeaktenzeichenField = value
                Me.RaisePropertyChanged("abmeldeaktenzeichen")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property abmeldebehoerde() As String
            Get
                Return Me.abmeldebehoerdeField
            End Get
            Set
                Me.abmeldebehoerdeField = value
                Me.RaisePropertyChanged("abmeldebehoerde")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property abmeldedatum() As String
            Get
                Return Me.abmeldedatumField
            End Get
            Set
                Me.abmeldedatumField = value
                Me.RaisePropertyChanged("abmeldedatum")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property anmeldeaktenzeichen() As String
            Get
                Return Me.anmeldeaktenzeichenField
            End Get
            Set
                Me.anmeldeaktenzeichenField = value
                Me.RaisePropertyChanged("anmeldeaktenzeichen")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property anmeldebehoerde() As String
            Get
                Return Me.anmeldebehoerdeField
            End Get
            Set
                Me.anmeldebehoerdeField = value
                Me.RaisePropertyChanged("anmeldebehoerde")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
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
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
        Public Property art() As Art43
            Get
                Return Me.artField
            End Get
            Set
                Me.artField = value
                Me.RaisePropertyChanged("art")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' The event arguments carry only the property name, not the old or new value; a
                ' handler reads the property again to get the current value.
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
    Public Class religion
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The religion class writes kurzform, schluessel and text at Order 0, 1 and 2.
        ''' </summary>
        Private kurzformField As String
        
        ''' <summary>
        ''' An Integer defaults to 0, so a missing schluessel element reads back as 0 and cannot be
        ''' told apart from an explicit 0; element text that is not a valid integer makes
        ''' deserialization throw.
        ''' </summary>
        Private schluesselField As Integer
        
        Private textField As String
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property schluessel() As Integer
            Get
                Return Me.schluesselField
            End Get
            Set
                Me.schluesselField = value
                ' Fires after the stored value is replaced, so a listener comparing against a
                ' cached copy can detect a change from, say, 0 to 3.
                Me.RaisePropertyChanged("schluessel")
            End Set
        End Property
        
        '''<remarks/>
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
    Public Class geburtsdaten
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The geburtsdaten class starts with aktenzeichen and behoerde at Order 0 and 1, as
        ''' sterbedaten does, but the two are unrelated types, so code handling both must treat them
        ''' separately.
        ''' </summary>
        Private aktenzeichenField As String
        
        Private behoerdeField As String
        
        Private geburtsdatumField As String
        
        ''' <summary>
        ''' A nested staatsangehoerigkeit element sits at Order 3, between two string elements.
        ''' </summary>
        Private geburtslandField As staatsangehoerigkeit
        
        Private geburtsortField As String
        
        '''<remarks/>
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
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property geburtsdatum() As String
            Get
                Return Me.geburtsdatumField
            End Get
            Set
                ' No trimming or validation happens here: an empty string is stored and written as
                ' an empty element, while Nothing is left out entirely.
                Me.geburtsdatumField = value
                Me.RaisePropertyChanged("geburtsdatum")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property geburtsland() As staatsangehoerigkeit
            Get
                Return Me.geburtslandField
            End Get
            Set
                Me.geburtslandField = value
                Me.RaisePropertyChanged("geburtsland")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property geburtsort() As String
            Get
                Return Me.geburtsortField
            End Get
            Set
                Me.geburtsortField = value
                Me.RaisePropertyChanged("geburtsort")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' Listeners receive the name geburtsdatum even when the same value is assigned
                ' twice, so a binding refreshes on every assignment.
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
    Public Class steueridentifikation
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The steueridentifikation class writes a Boolean at Order 0 followed by the id string at
        ''' Order 1. The Boolean element text must be true, false, 1 or 0 as XML Schema defines;
        ''' other text makes deserialization throw.
        ''' </summary>
        Private bearbeitungsMerkmalField As Boolean
        
        ''' <summary>
        ''' Kept as a String rather than a number, so leading zeros in the value survive a read and
        ''' write round trip unchanged.
        ''' </summary>
        Private idField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property bearbeitungsMerkmal() As Boolean
            Get
                Return Me.bearbeitungsMerkmalField
            End Get
            Set
                Me.bearbeitungsMerkmalField = value
                ' Like the other setters, it notifies with the literal name, which must match the
                ' property exactly.
                Me.RaisePropertyChanged("bearbeitungsMerkmal")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property id() As String
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
                Me.RaisePropertyChanged("id")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' A new PropertyChangedEventArgs is created on each call that has subscribers, and
                ' none is created when the list is empty.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
End Namespace
