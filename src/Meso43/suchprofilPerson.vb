Option Strict Off
Option Explicit On


Namespace Meso43
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="MesoWebService43")>  _
Partial Public Class suchprofilPerson
    Inherits suchprofil41
    
    ''' <summary>
    ''' These are the backing fields of the seventeen properties below. Writing a field directly
    ''' skips the setter and so raises no change notification.
    ''' </summary>
    Private aktenzeichenField As String
    
    ''' <summary>
    ''' The Boolean flags read False until set, because that is the field default.
    ''' </summary>
    Private alleNamenField As Boolean
    
    Private alleVornamenField As Boolean
    
    Private alleWohnungenInnerhalbField As Boolean
    
    ''' <summary>
    ''' Stays Nothing until assigned; abgleich_mssql assigns a new packet array for each request.
    ''' </summary>
    Private eomsField() As String
    
    Private geburtsdatumField As String
    
    Private grundDerAnfrageField As String
    
    ''' <summary>
    ''' Unlike the other address parts this is an Integer, so an unset house number reads 0 rather
    ''' than Nothing.
    ''' </summary>
    Private hausnummerField As Integer
    
    Private likeNameField As Boolean
    
    Private likeOrtField As Boolean
    
    Private likeStrasseField As Boolean
    
    Private likeVornamenField As Boolean
    
    Private nameField As String
    
    Private ortField As String
    
    Private postleitzahlField As String
    
    Private strasseField As String
    
    Private vornamenField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
    Public Property aktenzeichen() As String
        Get
            ' The Order values 0 to 16 fix the element sequence in the serialized profile, here
            ' following the alphabetical order of the property names. Changing one changes the XML
            ' the service receives.
            Return Me.aktenzeichenField
        End Get
        Set
            Me.aktenzeichenField = value
            ' Each setter stores the value first and then calls RaisePropertyChanged with the
            ' property's name as a literal, which must be changed along with any rename.
            Me.RaisePropertyChanged("aktenzeichen")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
    Public Property alleNamen() As Boolean
        Get
            ' Getters return the field unchanged, so the value is whatever the last setter or
            ' deserialization stored.
            Return Me.alleNamenField
        End Get
        Set
            Me.alleNamenField = value
            ' The notification fires even when the new value equals the old one, since no
            ' comparison is made.
            Me.RaisePropertyChanged("alleNamen")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
    Public Property alleVornamen() As Boolean
        Get
            Return Me.alleVornamenField
        End Get
        Set
            Me.alleVornamenField = value
            Me.RaisePropertyChanged("alleVornamen")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
    Public Property alleWohnungenInnerhalb() As Boolean
        Get
            Return Me.alleWohnungenInnerhalbField
        End Get
        Set
            Me.alleWohnungenInnerhalbField = value
            Me.RaisePropertyChanged("alleWohnungenInnerhalb")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("eoms", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
    Public Property eoms() As String()
        Get
            ' The named XmlElement on an array writes each ID as its own eoms element, with no
            ' enclosing element.
            Return Me.eomsField
        End Get
        Set
            ' The array is stored rather than copied, so later changes to its elements reach the
            ' profile without any notification.
            Me.eomsField = value
            Me.RaisePropertyChanged("eoms")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
    Public Property geburtsdatum() As String
        Get
            Return Me.geburtsdatumField
        End Get
        Set
            ' geburtsdatum is text, so the profile passes on whatever date format the caller puts
            ' in.
            Me.geburtsdatumField = value
            Me.RaisePropertyChanged("geburtsdatum")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
    Public Property grundDerAnfrage() As String
        Get
            Return Me.grundDerAnfrageField
        End Get
        Set
            ' abgleich_mssql sets this, together with verfahrensnutzer and aktenzeichen, only when
            ' meso_suchgrund is true; otherwise they stay Nothing.
            Me.grundDerAnfrageField = value
            Me.RaisePropertyChanged("grundDerAnfrage")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)>  _
    Public Property hausnummer() As Integer
        Get
            Return Me.hausnummerField
        End Get
        Set
            ' Accepts any Integer, including 0 or a negative value, because no check is made.
            Me.hausnummerField = value
            Me.RaisePropertyChanged("hausnummer")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=8)>  _
    Public Property likeName() As Boolean
        Get
            Return Me.likeNameField
        End Get
        Set
            Me.likeNameField = value
            Me.RaisePropertyChanged("likeName")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=9)>  _
    Public Property likeOrt() As Boolean
        Get
            Return Me.likeOrtField
        End Get
        Set
            Me.likeOrtField = value
            Me.RaisePropertyChanged("likeOrt")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=10)>  _
    Public Property likeStrasse() As Boolean
        Get
            Return Me.likeStrasseField
        End Get
        Set
            Me.likeStrasseField = value
            Me.RaisePropertyChanged("likeStrasse")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=11)>  _
    Public Property likeVornamen() As Boolean
        Get
            Return Me.likeVornamenField
        End Get
        Set
            Me.likeVornamenField = value
            Me.RaisePropertyChanged("likeVornamen")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=12)>  _
    Public Property name() As String
        Get
            ' Form Unqualified writes this and every other element of the profile without a
            ' namespace, while the type itself is declared in MesoWebService43.
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
            Me.RaisePropertyChanged("name")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=13)>  _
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
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=14)>  _
    Public Property postleitzahl() As String
        Get
            Return Me.postleitzahlField
        End Get
        Set
            ' postleitzahl is text, so leading zeros are kept.
            Me.postleitzahlField = value
            Me.RaisePropertyChanged("postleitzahl")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=15)>  _
    Public Property strasse() As String
        Get
            Return Me.strasseField
        End Get
        Set
            Me.strasseField = value
            Me.RaisePropertyChanged("strasse")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=16)>  _
    Public Property vornamen() As String
        Get
            Return Me.vornamenField
        End Get
        Set
            ' vornamen is the last element, at Order 16.
            Me.vornamenField = value
            Me.RaisePropertyChanged("vornamen")
        End Set
    End Property
End Class
End Namespace
