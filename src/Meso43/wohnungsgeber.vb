' Holds a wohnungsgeber record for XML exchange in the MesoWebService43 namespace: an adresse42
' value, seven string fields, and an eigentuemer array whose items are wohnungsgeber objects
' themselves, so records can nest to any depth. Each setter stores the value first and then
' reports the property name through RaisePropertyChanged to INotifyPropertyChanged subscribers.
' The Order values 0 to 8 fix the sequence of child elements when the record is serialized.
Option Strict Off
Option Explicit On


Namespace Meso43
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="MesoWebService43")>  _
Partial Public Class wohnungsgeber
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private adresseField As adresse42
    
    ''' <summary>
    ''' String fields such as this stay Nothing until assigned, and the serializer then writes no
    ''' element for them.
    ''' </summary>
    Private anredeField As String
    
    Private bezeichnung1Field As String
    
    Private bezeichnung2Field As String
    
    ''' <summary>
    ''' Each array item becomes its own eigentuemer element with no wrapping list element. Because
    ''' IsNullable is true, a Nothing item is written as an empty element marked xsi:nil rather than
    ''' skipped. A Nothing array or an empty array produces no eigentuemer elements at all.
    ''' </summary>
    Private eigentuemerField() As wohnungsgeber
    
    Private nameField As String
    
    Private postfachField As String
    
    Private postfachPostleitzahlField As String
    
    Private vornamenField As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
    Public Property adresse() As adresse42
        Get
            Return Me.adresseField
        End Get
        Set
            Me.adresseField = value
            ' Raised only after the field is stored, so a handler that reads adresse already sees
            ' the new value.
            Me.RaisePropertyChanged("adresse")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
    Public Property anrede() As String
        Get
            Return Me.anredeField
        End Get
        Set
            Me.anredeField = value
            Me.RaisePropertyChanged("anrede")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
    Public Property bezeichnung1() As String
        Get
            Return Me.bezeichnung1Field
        End Get
        Set
            Me.bezeichnung1Field = value
            Me.RaisePropertyChanged("bezeichnung1")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
    Public Property bezeichnung2() As String
        Get
            Return Me.bezeichnung2Field
        End Get
        Set
            Me.bezeichnung2Field = value
            Me.RaisePropertyChanged("bezeichnung2")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute("eigentuemer", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, IsNullable:=true, Order:=4)>  _
    Public Property eigentuemer() As wohnungsgeber()
        Get
            Return Me.eigentuemerField
        End Get
        Set
            ' Replaces the whole array reference. Changing items inside the existing array raises
            ' no notification, so listeners only see a change when a new array is assigned.
            Me.eigentuemerField = value
            Me.RaisePropertyChanged("eigentuemer")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
    Public Property name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
            ' Like every setter here, fires even when the new value equals the old one.
            Me.RaisePropertyChanged("name")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
    Public Property postfach() As String
        Get
            Return Me.postfachField
        End Get
        Set
            Me.postfachField = value
            Me.RaisePropertyChanged("postfach")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)>  _
    Public Property postfachPostleitzahl() As String
        Get
            Return Me.postfachPostleitzahlField
        End Get
        Set
            Me.postfachPostleitzahlField = value
            Me.RaisePropertyChanged("postfachPostleitzahl")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=8)>  _
    Public Property vornamen() As String
        Get
            Return Me.vornamenField
        End Get
        Set
            Me.vornamenField = value
            Me.RaisePropertyChanged("vornamen")
        End Set
    End Property
    
    ''' <summary>
    ''' Backed by a hidden PropertyChangedEvent field that holds the subscribed handlers.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' Takes a local snapshot of the handler delegate so the check and the invocation see the
        ' same list, even if handlers are removed concurrently.
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        ' When nothing is subscribed, the assignment still succeeds and no event is fired.
        If (Not (propertyChanged) Is Nothing) Then
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class


End Namespace
