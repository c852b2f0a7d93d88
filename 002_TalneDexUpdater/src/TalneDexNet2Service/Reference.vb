Option Strict On
Option Explicit On


Namespace TalneDexNet2Service
    
    ''' <summary>
    ''' Result type of AuthenticateUser. XmlSerializer writes and reads each member by its name
    ''' under the service namespace, so renaming a member changes what is sent and what can be read
    ''' back.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.450"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.ObdeNia.com/")>  _
    Public Enum CreationState
        
        ''' <summary>
        ''' The member names, spelling included, are the exact strings exchanged in messages. The
        ''' numeric values of the members are not sent.
        ''' </summary>
        UserCreatedSuccesfully
        
        OperationFailed
        
        UserAuthenticated
        
        PasswordIncorrect
    End Enum
    
    ''' <summary>
    ''' Service contract for the SOAP operations. The application configuration must name an
    ''' endpoint for ConfigurationName, because the parameterless client constructor looks the
    ''' endpoint up by this name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute([Namespace]:="http://www.ObdeNia.com/", ConfigurationName:="TalneDexNet2Service.TalneDexNet2ServiceSoap")>  _
    Public Interface TalneDexNet2ServiceSoap
        
        ''' <summary>
        ''' Each operation is matched on its SOAP Action header, and ReplyAction "*" accepts any
        ''' reply action. Under the XmlSerializer format, parameter names become message element
        ''' names, so renaming a parameter changes the message.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://www.ObdeNia.com/SetPreferences", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Sub SetPreferences(ByVal mail As String, ByVal PW As String, ByVal interval As Integer, ByVal StartTime As String, ByVal EndTime As String, ByVal AutoStart As Boolean, ByVal CheckEnabled As Boolean, ByVal OnSunday As Boolean, ByVal OnMonday As Boolean, ByVal OnTuesday As Boolean, ByVal OnWednsday As Boolean, ByVal OnThursday As Boolean, ByVal OnFriday As Boolean, ByVal OnSaturday As Boolean, ByVal SendInterval As Integer)
        
        ''' <summary>
        ''' ByRef arguments go out in the request and are replaced with the values from the
        ''' response. The Boolean result and userAuthenticated are separate outputs.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://www.ObdeNia.com/GetPreferences", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function GetPreferences(ByVal mail As String, ByVal sz As String, ByRef userAuthenticated As Boolean, ByRef interval As Integer, ByRef StartTime As String, ByRef EndTime As String, ByRef AutoStart As Boolean, ByRef CheckEnabled As Boolean, ByRef OnSunday As Boolean, ByRef OnMonday As Boolean, ByRef OnTuesday As Boolean, ByRef OnWednsday As Boolean, ByRef OnThursday As Boolean, ByRef OnFriday As Boolean, ByRef OnSaturday As Boolean, ByRef SendInterval As Integer, ByRef AddURL As String) As Boolean
        
        ''' <summary>
        ''' Returns one CreationState and hands back a text message through MSG.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://www.ObdeNia.com/AuthenticateUser", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function AuthenticateUser(ByVal mail As String, ByVal PW As String, ByVal Culture As String, ByVal sz As String, ByRef MSG As String) As CreationState
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://www.ObdeNia.com/SendApprovmentEmail", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function SendApprovmentEmail(ByVal ID As String) As Boolean
        
        ''' <summary>
        ''' Sends only mail and sz, with no password, and reports the outcome as a Boolean.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://www.ObdeNia.com/PWReminder", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function PWReminder(ByVal mail As String, ByVal sz As String) As Boolean
        
        ''' <summary>
        ''' Takes no parameters, so the request body is an empty wrapper element. The reply is one
        ''' string.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://www.ObdeNia.com/ActiveVersion", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function ActiveVersion() As String
        
        ''' <summary>
        ''' Although this is a Sub, IsOneWay is not set, so the call still waits for the server's
        ''' reply.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://www.ObdeNia.com/UpdateClientVersion", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Sub UpdateClientVersion(ByVal mail As String, ByVal PW As String, ByVal clientVersion As String)
        
        ''' <summary>
        ''' Same parameter list as SetPreferences, except that analizeProcesses takes the sixth
        ''' place where SetPreferences has AutoStart. It is a separate operation with its own
        ''' Action.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://www.ObdeNia.com/SetPreferences102", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Sub SetPreferences102(ByVal mail As String, ByVal PW As String, ByVal interval As Integer, ByVal StartTime As String, ByVal EndTime As String, ByVal analizeProcesses As Boolean, ByVal CheckEnabled As Boolean, ByVal OnSunday As Boolean, ByVal OnMonday As Boolean, ByVal OnTuesday As Boolean, ByVal OnWednsday As Boolean, ByVal OnThursday As Boolean, ByVal OnFriday As Boolean, ByVal OnSaturday As Boolean, ByVal SendInterval As Integer)
        
        ''' <summary>
        ''' Mirrors GetPreferences with analizeProcesses in place of AutoStart, and uses the same
        ''' ByRef in/out pattern.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://www.ObdeNia.com/GetPreferences102", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function GetPreferences102(ByVal mail As String, ByVal sz As String, ByRef userAuthenticated As Boolean, ByRef interval As Integer, ByRef StartTime As String, ByRef EndTime As String, ByRef analizeProcesses As Boolean, ByRef CheckEnabled As Boolean, ByRef OnSunday As Boolean, ByRef OnMonday As Boolean, ByRef OnTuesday As Boolean, ByRef OnWednsday As Boolean, ByRef OnThursday As Boolean, ByRef OnFriday As Boolean, ByRef OnSaturday As Boolean, ByRef SendInterval As Integer, ByRef AddURL As String) As Boolean
        
        ''' <summary>
        ''' Updater_Load calls this with the local version and "EN". A True result leads to
        ''' downloading UpdatedVersionURL, and UpdateType selects how DownloadNewVersion installs
        ''' the file.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://www.ObdeNia.com/DetermineSoftwareUpdate", ReplyAction:="*"),  _
         System.ServiceModel.XmlSerializerFormatAttribute(SupportFaults:=true)>  _
        Function DetermineSoftwareUpdate(ByVal ClientVersion As String, ByVal ClientLanguage As String, ByRef UpdatedVersion As String, ByRef UpdateLanguage As String, ByRef UpdatedVersionURL As String, ByRef ReleaseDate As Date, ByRef UpdateType As Integer) As Boolean
    End Interface
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Partial Public Class TalneDexNet2ServiceSoapClient
        Inherits System.ServiceModel.ClientBase(Of TalneDexNet2ServiceSoap)
        
        ''' <summary>
        ''' Wraps four of the ten contract operations. The constructor takes its endpoint from the
        ''' configuration entry for the contract.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Function AuthenticateUser(ByVal mail As String, ByVal PW As String, ByVal Culture As String, ByVal sz As String, ByRef MSG As String) As CreationState
            ' The channel opens on first use if the client was not opened explicitly, so
            ' connection failures surface from this call.
            Return MyBase.Channel.AuthenticateUser(mail, PW, Culture, sz, MSG)
        End Function
        
        Public Function PWReminder(ByVal mail As String, ByVal sz As String) As Boolean
            Return MyBase.Channel.PWReminder(mail, sz)
        End Function
        
        Public Sub SetPreferences102(ByVal mail As String, ByVal PW As String, ByVal interval As Integer, ByVal StartTime As String, ByVal EndTime As String, ByVal analizeProcesses As Boolean, ByVal CheckEnabled As Boolean, ByVal OnSunday As Boolean, ByVal OnMonday As Boolean, ByVal OnTuesday As Boolean, ByVal OnWednsday As Boolean, ByVal OnThursday As Boolean, ByVal OnFriday As Boolean, ByVal OnSaturday As Boolean, ByVal SendInterval As Integer)
            ' Forwards all fifteen arguments in order. Two swapped Booleans would still compile
            ' but would send the wrong days.
            MyBase.Channel.SetPreferences102(mail, PW, interval, StartTime, EndTime, analizeProcesses, CheckEnabled, OnSunday, OnMonday, OnTuesday, OnWednsday, OnThursday, OnFriday, OnSaturday, SendInterval)
        End Sub
        
        Public Function DetermineSoftwareUpdate(ByVal ClientVersion As String, ByVal ClientLanguage As String, ByRef UpdatedVersion As String, ByRef UpdateLanguage As String, ByRef UpdatedVersionURL As String, ByRef ReleaseDate As Date, ByRef UpdateType As Integer) As Boolean
            ' The ByRef arguments pass straight through, so the response values land in the
            ' caller's variables. This is how Updater_Load receives UpdatedVersionURL and
            ' UpdateType.
            Return MyBase.Channel.DetermineSoftwareUpdate(ClientVersion, ClientLanguage, UpdatedVersion, UpdateLanguage, UpdatedVersionURL, ReleaseDate, UpdateType)
        End Function
    End Class
End Namespace
