Option Strict On
Option Explicit On


Namespace Meso43
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class abfrageAgsRequest
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="MesoWebService43", Order:=0), System.Xml.Serialization.XmlElementAttribute([Namespace]:="MesoWebService43")>  _
        Public suchprofil As suchprofil41
        
        ''' <summary>
        ''' The parameterless constructor leaves suchprofil Nothing. Serialization writes whatever
        ''' has been assigned before the call.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The client's abfrageAgs builds the request with this constructor, which stores the
        ''' passed profile itself rather than a copy.
        ''' </summary>
        Public Sub New(ByVal suchprofil As suchprofil41)
            MyBase.New
            Me.suchprofil = suchprofil
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class abfrageAgsResponse
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="MesoWebService43", Order:=0), System.Xml.Serialization.XmlElementAttribute([Namespace]:="MesoWebService43")>  _
        Public suchergebnis As suchergebnisGemeindeschluessel
        
        ''' <summary>
        ''' IsWrapped false makes suchergebnis the element directly inside the SOAP body, in the
        ''' MesoWebService43 namespace, with no operation wrapper around it.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The client's abfrageAgs hands back only suchergebnis, so this wrapper never reaches
        ''' callers of that method.
        ''' </summary>
        Public Sub New(ByVal suchergebnis As suchergebnisGemeindeschluessel)
            MyBase.New
            Me.suchergebnis = suchergebnis
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class abfrageOrteRequest
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="MesoWebService43", Order:=0), System.Xml.Serialization.XmlElementAttribute([Namespace]:="MesoWebService43")>  _
        Public suchprofil As suchprofil41
        
        ''' <summary>
        ''' The body is the same suchprofil41 as in the Ags and Strassen requests; only the
        ''' operation called tells the three apart.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The client's abfrageOrte uses this constructor to wrap its argument.
        ''' </summary>
        Public Sub New(ByVal suchprofil As suchprofil41)
            MyBase.New
            Me.suchprofil = suchprofil
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class abfrageOrteResponse
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="MesoWebService43", Order:=0), System.Xml.Serialization.XmlElementAttribute([Namespace]:="MesoWebService43")>  _
        Public suchergebnis As suchergebnisOrteGIS41
        
        ''' <summary>
        ''' This is the reply of abfrageOrte; its body element is read into suchergebnis.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal suchergebnis As suchergebnisOrteGIS41)
            MyBase.New
            Me.suchergebnis = suchergebnis
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class abfrageStrassenRequest
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="MesoWebService43", Order:=0), System.Xml.Serialization.XmlElementAttribute([Namespace]:="MesoWebService43")>  _
        Public suchprofil As suchprofil41
        
        ''' <summary>
        ''' The body is again a suchprofil41, so one profile object can be passed to abfrageAgs,
        ''' abfrageOrte and abfrageStrassen alike.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Wraps the profile for abfrageStrassen, storing the profile rather than a copy.
        ''' </summary>
        Public Sub New(ByVal suchprofil As suchprofil41)
            MyBase.New
            Me.suchprofil = suchprofil
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class abfrageStrassenResponse
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="MesoWebService43", Order:=0), System.Xml.Serialization.XmlElementAttribute([Namespace]:="MesoWebService43")>  _
        Public suchergebnis As suchergebnisStrassenGIS41
        
        ''' <summary>
        ''' This is the reply of abfrageStrassen, read into a suchergebnisStrassenGIS41.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal suchergebnis As suchergebnisStrassenGIS41)
            MyBase.New
            Me.suchergebnis = suchergebnis
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class abfrageMandantenRequest
        
        ''' <summary>
        ''' There is no body member, so the request body is empty and the operation alone identifies
        ''' the call.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class abfrageMandantenResponse
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="MesoWebService43", Order:=0), System.Xml.Serialization.XmlElementAttribute("mandanten", [Namespace]:="MesoWebService43")>  _
        Public mandanten() As mandant
        
        ''' <summary>
        ''' A named XmlElement on an array means each mandant is read from its own mandanten element
        ''' directly in the body, with no enclosing element.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal mandanten() As mandant)
            MyBase.New
            Me.mandanten = mandanten
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class abfragePersonRequest
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="MesoWebService43", Order:=0), System.Xml.Serialization.XmlElementAttribute([Namespace]:="MesoWebService43")>  _
        Public suchprofil As suchprofilPerson
        
        ''' <summary>
        ''' Wraps the profile for abfragePerson, which abgleich_mssql calls once per packet of IDs.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal suchprofil As suchprofilPerson)
            MyBase.New
            Me.suchprofil = suchprofil
        End Sub
    End Class
    
    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Partial Public Class abfragePersonResponse
        
        '''<remarks/>
        <System.ServiceModel.MessageBodyMemberAttribute([Namespace]:="MesoWebService43", Order:=0), System.Xml.Serialization.XmlElementAttribute([Namespace]:="MesoWebService43")>  _
        Public suchergebnis As suchergebnisPerson
        
        ''' <summary>
        ''' This is the reply wrapper; abfragePerson returns its suchergebnis, whose ergebnisstatus
        ''' and personen abgleich_mssql evaluates.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal suchergebnis As suchergebnisPerson)
            MyBase.New
            Me.suchergebnis = suchergebnis
        End Sub
    End Class
    
    ''' <summary>
    ''' Joins the service contract with IClientChannel, so one channel object offers the operations
    ''' as well as opening, closing and the other channel members.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Interface MesoWebService43Channel
        Inherits Meso43.MesoWebService43, System.ServiceModel.IClientChannel
    End Interface
    
    ''' <summary>
    ''' The plain New() connects to g_mesoeinstellungen.mesourl as read from the ini or set in the
    ''' settings form: plain HTTP for an http URL, transport security for https.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Partial Public Class MesoWebService43Client
        Inherits System.ServiceModel.ClientBase(Of Meso43.MesoWebService43)
        Implements Meso43.MesoWebService43
        
        ''' <summary>
        ''' Reads g_mesoeinstellungen.mesourl at construction for both binding and address, so a
        ''' changed URL affects only clients created later; abgleich_mssql creates one client per
        ''' run. mesourl must be set, because the binding helper calls StartsWith on it.
        ''' </summary>
        Public Sub New()
            MyBase.New(GetBindingForEndpoint(g_mesoeinstellungen.mesourl), New System.ServiceModel.EndpointAddress(g_mesoeinstellungen.mesourl))
        End Sub
        
        ''' <summary>
        ''' For callers that bring their own binding and address; the settings are not read.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' Explicit contract implementation: it takes and returns message objects and forwards them
        ''' to the channel. The public abfrageAgs reaches it through the interface cast.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function Meso43_MesoWebService43_abfrageAgs(ByVal request As Meso43.abfrageAgsRequest) As Meso43.abfrageAgsResponse Implements Meso43.MesoWebService43.abfrageAgs
            ' MyBase.Channel is the proxy that ClientBase creates from the binding and address,
            ' and it is opened on first use if it was not opened before.
            Return MyBase.Channel.abfrageAgs(request)
        End Function
        
        ''' <summary>
        ''' Wraps the profile, calls the contract with the context cleared and unwraps suchergebnis.
        ''' Faults and transport errors reach the caller after the context has been restored.
        ''' </summary>
        Public Function abfrageAgs(ByVal suchprofil As suchprofil41) As suchergebnisGemeindeschluessel
            Dim inValue As Meso43.abfrageAgsRequest = New Meso43.abfrageAgsRequest(suchprofil)
            ' The lambda calls through the interface, so it lands on the explicit implementation
            ' above and thus on the channel.
            Dim retVal As Meso43.abfrageAgsResponse = OhneSyncContext(Function() CType(Me,Meso43.MesoWebService43).abfrageAgs(inValue))
            Return retVal.suchergebnis
        End Function
        
        ''' <summary>
        ''' The Async variants go straight to the channel without OhneSyncContext, so they run with
        ''' whatever synchronization context the calling thread has.
        ''' </summary>
        Public Function abfrageAgsAsync(ByVal request As Meso43.abfrageAgsRequest) As System.Threading.Tasks.Task(Of Meso43.abfrageAgsResponse) Implements Meso43.MesoWebService43.abfrageAgsAsync
            Return MyBase.Channel.abfrageAgsAsync(request)
        End Function
        
        ''' <summary>
        ''' Forwards the abfrageOrte message objects in the same way as for abfrageAgs.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function Meso43_MesoWebService43_abfrageOrte(ByVal request As Meso43.abfrageOrteRequest) As Meso43.abfrageOrteResponse Implements Meso43.MesoWebService43.abfrageOrte
            Return MyBase.Channel.abfrageOrte(request)
        End Function
        
        ''' <summary>
        ''' Uses the same wrap, call and unwrap as abfrageAgs, with the Orte message types.
        ''' </summary>
        Public Function abfrageOrte(ByVal suchprofil As suchprofil41) As suchergebnisOrteGIS41
            Dim inValue As Meso43.abfrageOrteRequest = New Meso43.abfrageOrteRequest(suchprofil)
            Dim retVal As Meso43.abfrageOrteResponse = OhneSyncContext(Function() CType(Me,Meso43.MesoWebService43).abfrageOrte(inValue))
            Return retVal.suchergebnis
        End Function
        
        Public Function abfrageOrteAsync(ByVal request As Meso43.abfrageOrteRequest) As System.Threading.Tasks.Task(Of Meso43.abfrageOrteResponse) Implements Meso43.MesoWebService43.abfrageOrteAsync
            Return MyBase.Channel.abfrageOrteAsync(request)
        End Function
        
        ''' <summary>
        ''' Forwards the abfrageStrassen message objects to the channel unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function Meso43_MesoWebService43_abfrageStrassen(ByVal request As Meso43.abfrageStrassenRequest) As Meso43.abfrageStrassenResponse Implements Meso43.MesoWebService43.abfrageStrassen
            Return MyBase.Channel.abfrageStrassen(request)
        End Function
        
        ''' <summary>
        ''' Follows the same pattern and returns only the suchergebnisStrassenGIS41.
        ''' </summary>
        Public Function abfrageStrassen(ByVal suchprofil As suchprofil41) As suchergebnisStrassenGIS41
            Dim inValue As Meso43.abfrageStrassenRequest = New Meso43.abfrageStrassenRequest(suchprofil)
            Dim retVal As Meso43.abfrageStrassenResponse = OhneSyncContext(Function() CType(Me,Meso43.MesoWebService43).abfrageStrassen(inValue))
            Return retVal.suchergebnis
        End Function
        
        Public Function abfrageStrassenAsync(ByVal request As Meso43.abfrageStrassenRequest) As System.Threading.Tasks.Task(Of Meso43.abfrageStrassenResponse) Implements Meso43.MesoWebService43.abfrageStrassenAsync
            Return MyBase.Channel.abfrageStrassenAsync(request)
        End Function
        
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function Meso43_MesoWebService43_abfrageMandanten(ByVal request As Meso43.abfrageMandantenRequest) As Meso43.abfrageMandantenResponse Implements Meso43.MesoWebService43.abfrageMandanten
            Return MyBase.Channel.abfrageMandanten(request)
        End Function
        
        ''' <summary>
        ''' Takes no input: it sends an empty request and returns the mandanten array as received.
        ''' </summary>
        Public Function abfrageMandanten() As mandant()
            Dim inValue As Meso43.abfrageMandantenRequest = New Meso43.abfrageMandantenRequest()
            Dim retVal As Meso43.abfrageMandantenResponse = OhneSyncContext(Function() CType(Me,Meso43.MesoWebService43).abfrageMandanten(inValue))
            Return retVal.mandanten
        End Function
        
        Public Function abfrageMandantenAsync(ByVal request As Meso43.abfrageMandantenRequest) As System.Threading.Tasks.Task(Of Meso43.abfrageMandantenResponse) Implements Meso43.MesoWebService43.abfrageMandantenAsync
            Return MyBase.Channel.abfrageMandantenAsync(request)
        End Function
        
        ''' <summary>
        ''' Forwards the abfragePerson message objects unchanged.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Function Meso43_MesoWebService43_abfragePerson(ByVal request As Meso43.abfragePersonRequest) As Meso43.abfragePersonResponse Implements Meso43.MesoWebService43.abfragePerson
            Return MyBase.Channel.abfragePerson(request)
        End Function
        
        ''' <summary>
        ''' abgleich_mssql calls this inside an OperationContextScope. Because the lambda runs
        ''' synchronously on the same thread, the outgoing HTTP headers set there apply to this
        ''' request.
        ''' </summary>
        Public Function abfragePerson(ByVal suchprofil As suchprofilPerson) As suchergebnisPerson
            Dim inValue As Meso43.abfragePersonRequest = New Meso43.abfragePersonRequest(suchprofil)
            Dim retVal As Meso43.abfragePersonResponse = OhneSyncContext(Function() CType(Me,Meso43.MesoWebService43).abfragePerson(inValue))
            Return retVal.suchergebnis
        End Function
        
        Public Function abfragePersonAsync(ByVal request As Meso43.abfragePersonRequest) As System.Threading.Tasks.Task(Of Meso43.abfragePersonResponse) Implements Meso43.MesoWebService43.abfragePersonAsync
            ' Unlike abfragePerson, this takes the request wrapper rather than the profile and
            ' returns the whole response.
            Return MyBase.Channel.abfragePersonAsync(request)
        End Function
        
        ''' <summary>
        ''' Mono's WCF can finish a call through the thread's SynchronizationContext, which on the
        ''' forms' thread waits for that very call, so the call runs without it.
        ''' </summary>
        Private Shared Function OhneSyncContext(Of T)(ByVal aufruf As System.Func(Of T)) As T
            ' SynchronizationContext.Current belongs to the calling thread, so only that thread's
            ' context is saved and cleared.
            Dim kontext As System.Threading.SynchronizationContext = System.Threading.SynchronizationContext.Current
            System.Threading.SynchronizationContext.SetSynchronizationContext(Nothing)
            Try
                ' The call runs synchronously here, with no context to which completions could be
                ' posted.
                Return aufruf()
            Finally
                ' Finally restores the saved context even when the call throws, so the forms'
                ' thread gets its context back after a failed call too.
                System.Threading.SynchronizationContext.SetSynchronizationContext(kontext)
            End Try
        End Function
        
        ''' <summary>
        ''' Builds the binding from the URL alone, and each new client gets its own binding object.
        ''' </summary>
        Private Shared Function GetBindingForEndpoint(ByVal url As String) As System.ServiceModel.Channels.Binding
            Dim result As System.ServiceModel.BasicHttpBinding = New System.ServiceModel.BasicHttpBinding()
            If url.StartsWith("https", System.StringComparison.OrdinalIgnoreCase) Then
                result.Security.Mode = System.ServiceModel.BasicHttpSecurityMode.Transport
            End If
            ' In the default buffered transfer mode, BasicHttpBinding requires MaxBufferSize to
            ' equal MaxReceivedMessageSize, so both are raised together to 2147483647 bytes. This
            ' lifts the default limit of 65536 bytes for large replies.
            result.MaxBufferSize = Integer.MaxValue
            result.MaxReceivedMessageSize = Integer.MaxValue
            ' Max lifts reader limits such as string content length, array length and depth, which
            ' large XML replies could otherwise exceed.
            result.ReaderQuotas = System.Xml.XmlDictionaryReaderQuotas.Max
            ' The binding keeps the cookies the service sets and sends them with later calls of
            ' the same client, for example across the packets of one abgleich_mssql run.
            result.AllowCookies = True
            Return result
        End Function
    End Class
End Namespace
