' Defines data types that XmlSerializer reads and writes as XML under the MesoWebService43
' namespace: register records, municipality entries and search results. Each type keeps its values
' in private backing fields behind public properties. Every setter stores the new value and then
' raises PropertyChanged with the property's name, so an object can be bound or watched for edits.
' suchergebnis carries the header fields that every result shares, and four subclasses each add
' one repeated list of items. The XmlInclude list on the base lets the serializer handle those
' subclasses wherever suchergebnis is the declared type. No property validates or converts its
' value, so text stays a String exactly as it was received or assigned.
Option Strict On
Option Explicit On

Imports System.ServiceModel
Imports System.Xml.Serialization

Namespace Meso43
''' <remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="MesoWebService43")> _
Partial Public Class waffenerlaubnis
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' The String fields hold raw element text. A field left as Nothing means the element was
    ''' absent when read, and the serializer omits it when writing, because these elements are not
    ''' marked nullable.
    ''' </summary>
    Private abmeldeaktenzeichenField As String

    Private abmeldebehoerdeField As String

    Private abmeldedatumField As String

    Private anmeldeaktenzeichenField As String

    Private anmeldebehoerdeField As String

    Private anmeldedatumField As String

    ''' <summary>
    ''' Typed as Art43 rather than String, so reading and writing this element follow Art43's own
    ''' XML mapping instead of plain text.
    ''' </summary>
    Private artField As Art43

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)> _
    Public Property abmeldeaktenzeichen() As String
        Get
            ' The Order values fix the element sequence inside the XML type. XmlSerializer rejects
            ' a type where some elements carry Order and others don't, so a new property here
            ' needs an Order as well, normally the next number (7).
            Return Me.abmeldeaktenzeichenField
        End Get
        Set(ByVal value As String)
            ' The field is assigned before the event is raised, so a handler that reads
            ' abmeldeaktenzeichen inside its callback already sees the new value.
            Me.abmeldeaktenzeichenField = value
            ' There is no equality check, so assigning the same string again still notifies. The
            ' name is a literal, so renaming the property without changing it here leaves
            ' listeners that filter by name blind to the change.
            Me.RaisePropertyChanged("abmeldeaktenzeichen")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)> _
    Public Property abmeldebehoerde() As String
        Get
            Return Me.abmeldebehoerdeField
        End Get
        Set(ByVal value As String)
            Me.abmeldebehoerdeField = value
            Me.RaisePropertyChanged("abmeldebehoerde")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)> _
    Public Property abmeldedatum() As String
        Get
            Return Me.abmeldedatumField
        End Get
        Set(ByVal value As String)
            ' The value is stored as given with no format check. A listener receives whatever text
            ' the caller or the XML supplied.
            Me.abmeldedatumField = value
            Me.RaisePropertyChanged("abmeldedatum")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)> _
    Public Property anmeldeaktenzeichen() As String
        Get
            Return Me.anmeldeaktenzeichenField
        End Get
        Set(ByVal value As String)
            Me.anmeldeaktenzeichenField = value
            Me.RaisePropertyChanged("anmeldeaktenzeichen")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)> _
    Public Property anmeldebehoerde() As String
        Get
            Return Me.anmeldebehoerdeField
        End Get
        Set(ByVal value As String)
            Me.anmeldebehoerdeField = value
            Me.RaisePropertyChanged("anmeldebehoerde")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)> _
    Public Property anmeldedatum() As String
        Get
            Return Me.anmeldedatumField
        End Get
        Set(ByVal value As String)
            Me.anmeldedatumField = value
            Me.RaisePropertyChanged("anmeldedatum")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)> _
    Public Property art() As Art43
        Get
            Return Me.artField
        End Get
        Set(ByVal value As Art43)
            ' Art43 values are stored without any range check, following the same
            ' store-then-notify order as the String properties.
            Me.artField = value
            Me.RaisePropertyChanged("art")
        End Set
    End Property

    ''' <summary>
    ''' There is one event per instance for all properties. Subscribers tell the properties apart
    ''' only by the PropertyName string in the event arguments.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Protected rather than Private, because Visual Basic allows RaiseEvent only inside the class
    ''' that declares the event. Subclasses or other partial members must go through this helper to
    ''' notify.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' RaiseEvent does nothing when no handler is attached. Setters called by the serializer
        ' while it fills a fresh object therefore only store their values.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <remarks/>
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="MesoWebService43"), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Partial Public Class wahlrechtsausschluss
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Same backing-field pattern as waffenerlaubnis. Here Order 0 to 4 defines this type's own
    ''' element sequence, independent of the other classes.
    ''' </summary>
    Private aktenzeichenField As String

    ''' <summary>
    ''' A value type, so unlike the String fields it is never Nothing. A missing aktiv element
    ''' leaves it False, and the element is always written, even when False.
    ''' </summary>
    Private aktivField As Boolean

    Private artField As Art43

    Private behoerdeField As String

    Private bisField As String

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)> _
    Public Property aktenzeichen() As String
        Get
            Return Me.aktenzeichenField
        End Get
        Set(ByVal value As String)
            Me.aktenzeichenField = value
            Me.RaisePropertyChanged("aktenzeichen")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)> _
    Public Property aktiv() As Boolean
        Get
            Return Me.aktivField
        End Get
        Set(ByVal value As Boolean)
            ' Setting False on a new instance still raises PropertyChanged, even though the field
            ' already held False.
            Me.aktivField = value
            Me.RaisePropertyChanged("aktiv")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)> _
    Public Property art() As Art43
        Get
            Return Me.artField
        End Get
        Set(ByVal value As Art43)
            ' Stores the Art43 value as given. This mirrors waffenerlaubnis.art, but it is a
            ' separate property with its own notification.
            Me.artField = value
            Me.RaisePropertyChanged("art")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)> _
    Public Property behoerde() As String
        Get
            Return Me.behoerdeField
        End Get
        Set(ByVal value As String)
            Me.behoerdeField = value
            Me.RaisePropertyChanged("behoerde")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)> _
    Public Property bis() As String
        Get
            Return Me.bisField
        End Get
        Set(ByVal value As String)
            ' bis is kept as a String with no parsing, so comparing or ordering values is left to
            ' the caller.
            Me.bisField = value
            Me.RaisePropertyChanged("bis")
        End Set
    End Property

    ''' <summary>
    ''' This is a separate event from the one in waffenerlaubnis. Each class declares and raises its
    ''' own, since the classes share no base type besides Object.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Same rule as in waffenerlaubnis: RaiseEvent is only legal in the declaring class, so this
    ''' helper is the only route for notifications.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <remarks/>
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="MesoWebService43"), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Partial Public Class gemeindeschluessel
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' All fields except neuField are plain strings with no parsing. bis and von are not checked
    ''' against each other.
    ''' </summary>
    Private abhField As String

    Private bisField As String

    Private mbhField As String

    Private nameField As String

    ''' <summary>
    ''' Holds another instance of the same type, so entries can nest one inside another in the XML.
    ''' The chain must end in Nothing, because a cycle makes XmlSerializer fail with a circular
    ''' reference error.
    ''' </summary>
    Private neuField As gemeindeschluessel

    Private postleitzahlField As String

    Private vonField As String

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)> _
    Public Property abh() As String
        Get
            Return Me.abhField
        End Get
        Set(ByVal value As String)
            Me.abhField = value
            Me.RaisePropertyChanged("abh")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)> _
    Public Property bis() As String
        Get
            Return Me.bisField
        End Get
        Set(ByVal value As String)
            Me.bisField = value
            Me.RaisePropertyChanged("bis")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)> _
    Public Property mbh() As String
        Get
            Return Me.mbhField
        End Get
        Set(ByVal value As String)
            Me.mbhField = value
            Me.RaisePropertyChanged("mbh")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)> _
    Public Property name() As String
        Get
            Return Me.nameField
        End Get
        Set(ByVal value As String)
            Me.nameField = value
            Me.RaisePropertyChanged("name")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)> _
    Public Property neu() As gemeindeschluessel
        Get
            Return Me.neuField
        End Get
        Set(ByVal value As gemeindeschluessel)
            ' Only the reference is stored. Edits made later to the nested instance raise that
            ' instance's own PropertyChanged, not this one's.
            Me.neuField = value
            Me.RaisePropertyChanged("neu")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)> _
    Public Property postleitzahl() As String
        Get
            Return Me.postleitzahlField
        End Get
        Set(ByVal value As String)
            ' postleitzahl stays a String, so leading zeros and any formatting survive unchanged.
            Me.postleitzahlField = value
            Me.RaisePropertyChanged("postleitzahl")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)> _
    Public Property von() As String
        Get
            Return Me.vonField
        End Get
        Set(ByVal value As String)
            Me.vonField = value
            Me.RaisePropertyChanged("von")
        End Set
    End Property

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="MesoWebService43"), _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(suchergebnisGemeindeschluessel)), _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(suchergebnisPerson)), _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(suchergebnisOrteGIS41)), _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(suchergebnisStrassenGIS41))>
Partial Public Class suchergebnis
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' These five header fields are inherited by every suchergebnis subclass, and the base class
    ''' writes them in Order 0 to 4.
    ''' </summary>
    Private ergebnisstatusField As String

    Private ergebnistextField As String

    Private versionField As String

    Private zeitpunktField As String

    Private zusatzinformationenField As String

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)> _
    Public Property ergebnisstatus() As String
        Get
            Return Me.ergebnisstatusField
        End Get
        Set(ByVal value As String)
            ' ergebnisstatus is free text here. Nothing in this class reacts to its value or ties
            ' it to the result arrays in the subclasses.
            Me.ergebnisstatusField = value
            Me.RaisePropertyChanged("ergebnisstatus")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)> _
    Public Property ergebnistext() As String
        Get
            Return Me.ergebnistextField
        End Get
        Set(ByVal value As String)
            Me.ergebnistextField = value
            Me.RaisePropertyChanged("ergebnistext")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)> _
    Public Property version() As String
        Get
            Return Me.versionField
        End Get
        Set(ByVal value As String)
            Me.versionField = value
            Me.RaisePropertyChanged("version")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)> _
    Public Property zeitpunkt() As String
        Get
            Return Me.zeitpunktField
        End Get
        Set(ByVal value As String)
            Me.zeitpunktField = value
            Me.RaisePropertyChanged("zeitpunkt")
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)> _
    Public Property zusatzinformationen() As String
        Get
            Return Me.zusatzinformationenField
        End Get
        Set(ByVal value As String)
            Me.zusatzinformationenField = value
            Me.RaisePropertyChanged("zusatzinformationen")
        End Set
    End Property

    ''' <summary>
    ''' The subclasses declare no event of their own. Their setters call the inherited
    ''' RaisePropertyChanged, so every notification arrives through this event.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' This helper is the reason the subclass setters can notify at all, because they cannot raise
    ''' the base class event directly.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <remarks/>
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="MesoWebService43"), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Partial Public Class suchergebnisStrassenGIS41
    Inherits suchergebnis

    ''' <summary>
    ''' XmlElement rather than XmlArray is applied, so each array entry is written as its own
    ''' repeated strassen element with no wrapper element around the list. IsNullable lets a Nothing
    ''' entry appear as an element marked xsi:nil.
    ''' </summary>
    Private strassenField() As strasseGIS41

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("strassen", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=True, Order:=0)> _
    Public Property strassen() As strasseGIS41()
        Get
            Return Me.strassenField
        End Get
        Set(ByVal value() As strasseGIS41)
            ' Stores the array reference itself. Replacing entries inside the array later raises
            ' nothing; only assigning a whole array notifies.
            Me.strassenField = value
            Me.RaisePropertyChanged("strassen")
        End Set
    End Property
End Class

''' <remarks/>
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="MesoWebService43"), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Partial Public Class suchergebnisOrteGIS41
    Inherits suchergebnis

    ''' <summary>
    ''' Same layout as strassenField: each ortGIS41 entry becomes a repeated orte element directly
    ''' inside the result.
    ''' </summary>
    Private orteField() As ortGIS41

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("orte", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=True, Order:=0)> _
    Public Property orte() As ortGIS41()
        Get
            Return Me.orteField
        End Get
        Set(ByVal value() As ortGIS41)
            ' Notifies through the base class helper. A change to an individual entry's contents
            ' does not reach this object's PropertyChanged.
            Me.orteField = value
            Me.RaisePropertyChanged("orte")
        End Set
    End Property
End Class

''' <remarks/>
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="MesoWebService43"), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Partial Public Class suchergebnisPerson
    Inherits suchergebnis

    ''' <summary>
    ''' Each person entry is written as a repeated personen element, and Nothing entries are allowed
    ''' in the array because IsNullable is set.
    ''' </summary>
    Private personenField() As person

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("personen", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=True, Order:=0)> _
    Public Property personen() As person()
        Get
            Return Me.personenField
        End Get
        Set(ByVal value() As person)
            ' As with the other result arrays, only assigning a new array raises the event, not
            ' changes made through the array's indexer.
            Me.personenField = value
            Me.RaisePropertyChanged("personen")
        End Set
    End Property
End Class

''' <remarks/>
<System.Xml.Serialization.XmlType([Namespace]:="MesoWebService43"), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")>
Partial Public Class suchergebnisGemeindeschluessel
    Inherits suchergebnis

    ''' <summary>
    ''' The property and its element share the name gemeindeschluessel with the item type. Entries
    ''' may themselves carry nested neu chains.
    ''' </summary>
    Private gemeindeschluesselField() As gemeindeschluessel

    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("gemeindeschluessel", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=True, Order:=0)> _
    Public Property gemeindeschluessel() As gemeindeschluessel()
        Get
            Return Me.gemeindeschluesselField
        End Get
        Set(ByVal value() As gemeindeschluessel)
            ' Assigning the array does not look inside its entries. Nested gemeindeschluessel
            ' objects keep their own separate PropertyChanged events.
            Me.gemeindeschluesselField = value
            Me.RaisePropertyChanged("gemeindeschluessel")
        End Set
    End Property
End Class

End Namespace
