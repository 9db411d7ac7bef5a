' Declares the client-side service contract for a remote lookup service that is reached through
' WCF, with five operations. Each operation has a blocking method and a Task-returning method. The
' two methods in each pair carry identical Action and ReplyAction strings, so they describe the
' same request/response message exchange. A caller can choose either style without changing what
' goes over the wire. Each request and response is a wrapper type, and the blocking variants also
' declare how their payloads are serialized.
Option Strict On
Option Explicit On


Namespace Meso43
    
    ''' <summary>
    ''' Namespace becomes the XML namespace of the contract's messages. ConfigurationName is the
    ''' name that endpoint configuration must use to refer to this contract, so renaming either one
    ''' breaks existing configuration or message matching.
    ''' </summary>
    <System.ServiceModel.ServiceContractAttribute(Namespace:="MesoWebService43", ConfigurationName:="Meso43.MesoWebService43"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Interface MesoWebService43
        
        ''' <summary>
        ''' The Action strings follow the pattern namespace/contract/operation plus Request or
        ''' Response, and the service dispatches on them exactly. The ServiceKnownType entries let
        ''' the serializer accept these four types where a payload member is declared more
        ''' generally. XmlSerializerFormat with SupportFaults makes faults use XmlSerializer too.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="MesoWebService43/MesoWebService43/abfrageAgsRequest", ReplyAction:="MesoWebService43/MesoWebService43/abfrageAgsResponse")>  _
        <System.ServiceModel.ServiceKnownTypeAttribute(GetType(suchprofil))>  _
        <System.ServiceModel.ServiceKnownTypeAttribute(GetType(strasse))>  _
        <System.ServiceModel.ServiceKnownTypeAttribute(GetType(suchergebnis))>  _
        <System.ServiceModel.ServiceKnownTypeAttribute(GetType(ort))>  _
        <System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function abfrageAgs(ByVal request As abfrageAgsRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="suchergebnis")> abfrageAgsResponse
        
        ''' <summary>
        ''' Sends the same abfrageAgs message as the blocking method above, because it shares the
        ''' same Action. The returned Task completes with the response, or faults if the call fails.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="MesoWebService43/MesoWebService43/abfrageAgsRequest", ReplyAction:="MesoWebService43/MesoWebService43/abfrageAgsResponse")>  _
        Function abfrageAgsAsync(ByVal request As abfrageAgsRequest) As System.Threading.Tasks.Task(Of abfrageAgsResponse)
        
        ''' <summary>
        ''' The same four known types are listed as in abfrageAgs, only in a different order. The
        ''' order of ServiceKnownType attributes has no effect.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="MesoWebService43/MesoWebService43/abfrageOrteRequest", ReplyAction:="MesoWebService43/MesoWebService43/abfrageOrteResponse")>  _
        <System.ServiceModel.ServiceKnownTypeAttribute(GetType(suchergebnis))>  _
        <System.ServiceModel.ServiceKnownTypeAttribute(GetType(suchprofil))>  _
        <System.ServiceModel.ServiceKnownTypeAttribute(GetType(strasse))>  _
        <System.ServiceModel.ServiceKnownTypeAttribute(GetType(ort))>  _
        <System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function abfrageOrte(ByVal request As abfrageOrteRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="suchergebnis")> abfrageOrteResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="MesoWebService43/MesoWebService43/abfrageOrteRequest", ReplyAction:="MesoWebService43/MesoWebService43/abfrageOrteResponse")>  _
        Function abfrageOrteAsync(ByVal request As abfrageOrteRequest) As System.Threading.Tasks.Task(Of abfrageOrteResponse)
        
        ''' <summary>
        ''' The return element is named suchergebnis here as well, so the street lookup's response
        ''' body has the same shape of wrapper as the other lookups.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="MesoWebService43/MesoWebService43/abfrageStrassenRequest", ReplyAction:="MesoWebService43/MesoWebService43/abfrageStrassenResponse")>  _
        <System.ServiceModel.ServiceKnownTypeAttribute(GetType(suchprofil))>  _
        <System.ServiceModel.ServiceKnownTypeAttribute(GetType(ort))>  _
        <System.ServiceModel.ServiceKnownTypeAttribute(GetType(strasse))>  _
        <System.ServiceModel.ServiceKnownTypeAttribute(GetType(suchergebnis))>  _
        <System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function abfrageStrassen(ByVal request As abfrageStrassenRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="suchergebnis")> abfrageStrassenResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="MesoWebService43/MesoWebService43/abfrageStrassenRequest", ReplyAction:="MesoWebService43/MesoWebService43/abfrageStrassenResponse")>  _
        Function abfrageStrassenAsync(ByVal request As abfrageStrassenRequest) As System.Threading.Tasks.Task(Of abfrageStrassenResponse)
        
        ''' <summary>
        ''' This is the one operation whose return value is named mandanten rather than
        ''' suchergebnis. That name must match the element the service actually sends, or the result
        ''' will not bind.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="MesoWebService43/MesoWebService43/abfrageMandantenRequest", ReplyAction:="MesoWebService43/MesoWebService43/abfrageMandantenResponse")>  _
        <System.ServiceModel.ServiceKnownTypeAttribute(GetType(suchergebnis))>  _
        <System.ServiceModel.ServiceKnownTypeAttribute(GetType(suchprofil))>  _
        <System.ServiceModel.ServiceKnownTypeAttribute(GetType(strasse))>  _
        <System.ServiceModel.ServiceKnownTypeAttribute(GetType(ort))>  _
        <System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function abfrageMandanten(ByVal request As abfrageMandantenRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="mandanten")> abfrageMandantenResponse
        
        <System.ServiceModel.OperationContractAttribute(Action:="MesoWebService43/MesoWebService43/abfrageMandantenRequest", ReplyAction:="MesoWebService43/MesoWebService43/abfrageMandantenResponse")>  _
        Function abfrageMandantenAsync(ByVal request As abfrageMandantenRequest) As System.Threading.Tasks.Task(Of abfrageMandantenResponse)
        
        ''' <summary>
        ''' This follows the same pattern as the other lookups: the four known types, XmlSerializer
        ''' with faults, and a suchergebnis return element.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="MesoWebService43/MesoWebService43/abfragePersonRequest", ReplyAction:="MesoWebService43/MesoWebService43/abfragePersonResponse")>  _
        <System.ServiceModel.ServiceKnownTypeAttribute(GetType(suchprofil))>  _
        <System.ServiceModel.ServiceKnownTypeAttribute(GetType(strasse))>  _
        <System.ServiceModel.ServiceKnownTypeAttribute(GetType(suchergebnis))>  _
        <System.ServiceModel.ServiceKnownTypeAttribute(GetType(ort))>  _
        <System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function abfragePerson(ByVal request As abfragePersonRequest) As <System.ServiceModel.MessageParameterAttribute(Name:="suchergebnis")> abfragePersonResponse
        
        ''' <summary>
        ''' This is the awaitable counterpart of abfragePerson. Because it carries the same Action
        ''' and ReplyAction, both methods address one service operation.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="MesoWebService43/MesoWebService43/abfragePersonRequest", ReplyAction:="MesoWebService43/MesoWebService43/abfragePersonResponse")>  _
        Function abfragePersonAsync(ByVal request As abfragePersonRequest) As System.Threading.Tasks.Task(Of abfragePersonResponse)
    End Interface
    
End Namespace
