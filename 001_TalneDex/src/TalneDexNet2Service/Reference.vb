Namespace TalneDexNet2Service
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class AuthenticateUserResponse
        
        ''' <summary>
        ''' With IsWrapped false, this element is the whole SOAP body, so its name and namespace
        ''' must match what the service sends or the reply won't deserialize.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="AuthenticateUserResponse", Namespace:="http://www.service-host.example/", Order:=0)>  _
        Public Body As TalneDex.TalneDexNet2Service.AuthenticateUserResponseBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As TalneDex.TalneDexNet2Service.AuthenticateUserResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.service-host.example/")>  _
    Public Class AuthenticateUserResponseBody
        
        ''' <summary>
        ''' The result is always written, even at the enum's default value, and comes before MSG.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public AuthenticateUserResult As TalneDex.TalneDexNet2Service.CreationState
        
        ''' <summary>
        ''' EmitDefaultValue false leaves this element out of the message when MSG is Nothing, so a
        ''' missing message reads back as Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public MSG As String
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal AuthenticateUserResult As TalneDex.TalneDexNet2Service.CreationState, ByVal MSG As String)
            MyBase.New
            Me.AuthenticateUserResult = AuthenticateUserResult
            Me.MSG = MSG
        End Sub
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class SendApprovmentEmailRequest
        
        ''' <summary>
        ''' The element is named for the operation, not the class, and must match the service's
        ''' expected name and namespace.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="SendApprovmentEmail", Namespace:="http://www.service-host.example/", Order:=0)>  _
        Public Body As TalneDex.TalneDexNet2Service.SendApprovmentEmailRequestBody
        
        Public Sub New()
            MyBase.New
        End Sub
        
        Public Sub New(ByVal Body As TalneDex.TalneDexNet2Service.SendApprovmentEmailRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
End Namespace
