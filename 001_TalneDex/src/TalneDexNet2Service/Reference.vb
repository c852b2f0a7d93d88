' Defines the SOAP message shapes that a WCF client exchanges for a set of remote operations.
' There are six request/reply pairs and one reply on its own. Each message has two layers. The
' outer class is an unwrapped message contract whose single Body field names the XML element
' placed directly in the SOAP body. The inner class is a data contract whose ordered members
' become that element's children. A caller fills a body object and wraps it in the request class;
' the reply is read back into the matching response class and its Body. No state is shared, and
' none of the classes check their values.
Option Strict On
Option Explicit On


Namespace TalneDexNet2Service
    
    ''' <summary>
    ''' With IsWrapped false, no operation-named wrapper element is added around the body part. The
    ''' element carried by Body therefore sits directly inside the SOAP body. Its namespace differs
    ''' from the one the other messages below use, so this reply is matched against a separate XML
    ''' namespace.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class AuthenticateUserResponse
        
        ''' <summary>
        ''' The element is bound by the Name and Namespace given here, not by the class name of the
        ''' body type. A reply element with another name or namespace is not bound to this field.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="AuthenticateUserResponse", Namespace:="http://www.service-host.example/", Order:=0)>  _
        Public Body As Global.TalneDex.TalneDexNet2Service.AuthenticateUserResponseBody
        
        ''' <summary>
        ''' Leaves Body as Nothing, so an instance built this way carries no result until Body is
        ''' assigned.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the reference it is given without copying, so later changes to that body object
        ''' show through this message.
        ''' </summary>
        Public Sub New(ByVal Body As Global.TalneDex.TalneDexNet2Service.AuthenticateUserResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Members are written as child elements in ascending Order: the result first, then MSG.
    ''' Reading expects the same sequence, so a peer that sends them the other way round does not
    ''' fill both fields.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.service-host.example/")>  _
    Public Class AuthenticateUserResponseBody
        
        ''' <summary>
        ''' Keeps the default EmitDefaultValue, so this element is written even when the field holds
        ''' its type's default value.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public AuthenticateUserResult As Global.TalneDex.TalneDexNet2Service.CreationState
        
        ''' <summary>
        ''' With EmitDefaultValue false, the element is dropped when MSG is Nothing, but an empty
        ''' string is still written. On read, a missing element leaves MSG as Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public MSG As String
        
        ''' <summary>
        ''' The result stays at its type's default and MSG stays Nothing.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Assigns both members in their wire order without checking either value.
        ''' </summary>
        Public Sub New(ByVal AuthenticateUserResult As Global.TalneDex.TalneDexNet2Service.CreationState, ByVal MSG As String)
            MyBase.New
            Me.AuthenticateUserResult = AuthenticateUserResult
            Me.MSG = MSG
        End Sub
    End Class
    
    ''' <summary>
    ''' Request for SendApprovmentEmail, unwrapped like the others, so the SendApprovmentEmail
    ''' element becomes the direct child of the SOAP body. This message and every message after it
    ''' use one shared namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class SendApprovmentEmailRequest
        
        '''<summary>
        '''The body of the message.
        '''</summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="SendApprovmentEmail", [Namespace]:="http://www.mobile-service.example/", Order:=0)>  _
        Public Body As Global.TalneDex.TalneDexNet2Service.SendApprovmentEmailRequestBody
        
        ''' <summary>
        ''' Body stays Nothing until the caller assigns one.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Wraps an existing body object by reference; the same body object can be reused across
        ''' calls.
        ''' </summary>
        Public Sub New(ByVal Body As Global.TalneDex.TalneDexNet2Service.SendApprovmentEmailRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' The body has a single ID string that is omitted when Nothing. In that case the
    ''' SendApprovmentEmail element goes out with no children.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.mobile-service.example/")>  _
    Public Class SendApprovmentEmailRequestBody
        
        '''<summary>
        '''The ID element
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public ID As String
        
        ''' <summary>
        ''' ID stays Nothing, so sending as built produces an empty element.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Sets the only member; no format or length check is applied.
        ''' </summary>
        Public Sub New(ByVal ID As String)
            MyBase.New
            Me.ID = ID
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply counterpart; content binds to Body only when the reply element is named
    ''' SendApprovmentEmailResponse in the shared namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class SendApprovmentEmailResponse
        
        '''<summary>
        '''The body of the message.
        '''</summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="SendApprovmentEmailResponse", [Namespace]:="http://www.mobile-service.example/", Order:=0)>  _
        Public Body As Global.TalneDex.TalneDexNet2Service.SendApprovmentEmailResponseBody
        
        ''' <summary>
        ''' Body stays Nothing until the reply is read into it or a caller assigns it.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Keeps the reference given; it does not copy it.
        ''' </summary>
        Public Sub New(ByVal Body As Global.TalneDex.TalneDexNet2Service.SendApprovmentEmailResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' The Boolean result keeps the default EmitDefaultValue, so False is written explicitly. If a
    ''' reply omits the element, reading leaves the field False, which cannot be told apart from an
    ''' explicit False.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.mobile-service.example/")>  _
    Public Class SendApprovmentEmailResponseBody
        
        '''<summary>
        '''The SendApprovmentEmailResult element
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public SendApprovmentEmailResult As Boolean
        
        ''' <summary>
        ''' The result starts as False.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Sets the single result flag.
        ''' </summary>
        Public Sub New(ByVal SendApprovmentEmailResult As Boolean)
            MyBase.New
            Me.SendApprovmentEmailResult = SendApprovmentEmailResult
        End Sub
    End Class
    
    ''' <summary>
    ''' Request message for PWReminder; its Body element is named PWReminder in the shared
    ''' namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class PWReminderRequest
        
        '''<summary>
        '''The body of the message.
        '''</summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="PWReminder", [Namespace]:="http://www.mobile-service.example/", Order:=0)>  _
        Public Body As Global.TalneDex.TalneDexNet2Service.PWReminderRequestBody
        
        ''' <summary>
        ''' Body stays Nothing until assigned.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the body reference as given.
        ''' </summary>
        Public Sub New(ByVal Body As Global.TalneDex.TalneDexNet2Service.PWReminderRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Children are written in the order mail then sz (Order 0 and 1). Either one is left out when
    ''' it is Nothing, so a body with only mail set produces a single child element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.mobile-service.example/")>  _
    Public Class PWReminderRequestBody
        
        '''<summary>
        '''The mail element
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public mail As String
        
        '''<summary>
        '''The sz element
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public sz As String
        
        ''' <summary>
        ''' Both strings start as Nothing, so sending this as built yields an empty PWReminder
        ''' element.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Arguments follow the wire order, mail then sz. Both are strings, so swapping them
        ''' compiles without any warning; passing them by name avoids that.
        ''' </summary>
        Public Sub New(ByVal mail As String, ByVal sz As String)
            MyBase.New
            Me.mail = mail
            Me.sz = sz
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply message for PWReminder; the reply element must be PWReminderResponse in the shared
    ''' namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class PWReminderResponse
        
        '''<summary>
        '''The body of the message.
        '''</summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="PWReminderResponse", [Namespace]:="http://www.mobile-service.example/", Order:=0)>  _
        Public Body As Global.TalneDex.TalneDexNet2Service.PWReminderResponseBody
        
        ''' <summary>
        ''' Body stays Nothing until the reply is read into it.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Keeps the body reference it is given.
        ''' </summary>
        Public Sub New(ByVal Body As Global.TalneDex.TalneDexNet2Service.PWReminderResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' The single Boolean result is always written, even as False. A reply that lacks the element
    ''' reads back as False.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.mobile-service.example/")>  _
    Public Class PWReminderResponseBody
        
        '''<summary>
        '''The PWReminderResult element
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public PWReminderResult As Boolean
        
        ''' <summary>
        ''' The result starts as False.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Sets the result flag directly.
        ''' </summary>
        Public Sub New(ByVal PWReminderResult As Boolean)
            MyBase.New
            Me.PWReminderResult = PWReminderResult
        End Sub
    End Class
    
    ''' <summary>
    ''' Carries a body with no members, so the request on the wire is an empty ActiveVersion
    ''' element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class ActiveVersionRequest
        
        '''<summary>
        '''The body of the message.
        '''</summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="ActiveVersion", [Namespace]:="http://www.mobile-service.example/", Order:=0)>  _
        Public Body As Global.TalneDex.TalneDexNet2Service.ActiveVersionRequestBody
        
        ''' <summary>
        ''' Body stays Nothing. It must still be assigned, to an empty ActiveVersionRequestBody, for
        ''' the element to be written.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the empty body reference as given.
        ''' </summary>
        Public Sub New(ByVal Body As Global.TalneDex.TalneDexNet2Service.ActiveVersionRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' The DataContract attribute has no Namespace argument, so the serializer uses its default
    ''' contract namespace derived from the CLR namespace. The type has no members, so the element's
    ''' name and namespace come only from the Body field of ActiveVersionRequest.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute()>  _
    Public Class ActiveVersionRequestBody
        
        ''' <summary>
        ''' The only constructor; there are no fields to set.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply message for ActiveVersion; it binds the ActiveVersionResponse element to Body.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class ActiveVersionResponse
        
        '''<summary>
        '''The body of the message.
        '''</summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="ActiveVersionResponse", [Namespace]:="http://www.mobile-service.example/", Order:=0)>  _
        Public Body As Global.TalneDex.TalneDexNet2Service.ActiveVersionResponseBody
        
        ''' <summary>
        ''' Body stays Nothing until the reply is read into it.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Keeps the body reference it is given.
        ''' </summary>
        Public Sub New(ByVal Body As Global.TalneDex.TalneDexNet2Service.ActiveVersionResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' The single result is a string omitted when Nothing, so a reply without the element leaves
    ''' ActiveVersionResult as Nothing. In Visual Basic, comparing it with = against an empty string
    ''' is True in that case, but reading its Length throws a NullReferenceException.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.mobile-service.example/")>  _
    Public Class ActiveVersionResponseBody
        
        '''<summary>
        '''The ActiveVersionResult element
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public ActiveVersionResult As String
        
        ''' <summary>
        ''' ActiveVersionResult starts as Nothing.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the string as given, with no parsing or comparison of its content.
        ''' </summary>
        Public Sub New(ByVal ActiveVersionResult As String)
            MyBase.New
            Me.ActiveVersionResult = ActiveVersionResult
        End Sub
    End Class
    
    ''' <summary>
    ''' Request message for UpdateClientVersion; its Body element is UpdateClientVersion in the
    ''' shared namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class UpdateClientVersionRequest
        
        '''<summary>
        '''The body of the message.
        '''</summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="UpdateClientVersion", [Namespace]:="http://www.mobile-service.example/", Order:=0)>  _
        Public Body As Global.TalneDex.TalneDexNet2Service.UpdateClientVersionRequestBody
        
        ''' <summary>
        ''' Body stays Nothing until assigned.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the body reference as given.
        ''' </summary>
        Public Sub New(ByVal Body As Global.TalneDex.TalneDexNet2Service.UpdateClientVersionRequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Three strings are written in Order 0 to 2: mail, PW, clientVersion. Each one is dropped when
    ''' Nothing, so a body with only clientVersion set sends just that one child.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.mobile-service.example/")>  _
    Public Class UpdateClientVersionRequestBody
        
        '''<summary>
        '''The mail element
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public mail As String
        
        '''<summary>
        '''The PW element
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public PW As String
        
        '''<summary>
        '''The clientVersion element
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=2)>  _
        Public clientVersion As String
        
        ''' <summary>
        ''' All three strings start as Nothing.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The three string parameters follow the wire order. The compiler cannot catch a swap, so
        ''' naming them (mail:=, PW:=, clientVersion:=) keeps each value in its element.
        ''' </summary>
        Public Sub New(ByVal mail As String, ByVal PW As String, ByVal clientVersion As String)
            MyBase.New
            Me.mail = mail
            Me.PW = PW
            Me.clientVersion = clientVersion
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply message for UpdateClientVersion; it binds the UpdateClientVersionResponse element to
    ''' Body.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class UpdateClientVersionResponse
        
        '''<summary>
        '''The body of the message.
        '''</summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="UpdateClientVersionResponse", [Namespace]:="http://www.mobile-service.example/", Order:=0)>  _
        Public Body As Global.TalneDex.TalneDexNet2Service.UpdateClientVersionResponseBody
        
        ''' <summary>
        ''' Body stays Nothing until the reply is read.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Keeps the body reference it is given.
        ''' </summary>
        Public Sub New(ByVal Body As Global.TalneDex.TalneDexNet2Service.UpdateClientVersionResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Has no members, so the reply carries no data back to the caller. Its namespace comes from
    ''' the serializer default, as with ActiveVersionRequestBody.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute()>  _
    Public Class UpdateClientVersionResponseBody
        
        ''' <summary>
        ''' The only constructor; there is nothing to initialise.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' Request message for SetPreferences102; its Body element is SetPreferences102 in the shared
    ''' namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class SetPreferences102Request
        
        '''<summary>
        '''The body of the message.
        '''</summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="SetPreferences102", [Namespace]:="http://www.mobile-service.example/", Order:=0)>  _
        Public Body As Global.TalneDex.TalneDexNet2Service.SetPreferences102RequestBody
        
        ''' <summary>
        ''' Body stays Nothing until a preferences body is assigned.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the body reference; the body object is not copied.
        ''' </summary>
        Public Sub New(ByVal Body As Global.TalneDex.TalneDexNet2Service.SetPreferences102RequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Fifteen members are written in Order 0 to 14. The four strings (mail, PW, StartTime,
    ''' EndTime) are omitted when Nothing. The eleven Integer and Boolean members are always
    ''' written. For example, a body with only mail set still sends 12 children: mail, plus interval
    ''' and SendInterval as 0, and nine Booleans as False.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.mobile-service.example/")>  _
    Public Class SetPreferences102RequestBody
        
        '''<summary>
        '''The mail element
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public mail As String
        
        '''<summary>
        '''The PW element
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public PW As String
        
        '''<summary>
        '''The interval element
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public interval As Integer
        
        '''<summary>
        '''The StartTime element
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public StartTime As String
        
        '''<summary>
        '''The EndTime element
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public EndTime As String
        
        '''<summary>
        '''The analizeProcesses element
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=5)>  _
        Public analizeProcesses As Boolean
        
        '''<summary>
        '''The CheckEnabled element
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=6)>  _
        Public CheckEnabled As Boolean
        
        '''<summary>
        '''The OnSunday element
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=7)>  _
        Public OnSunday As Boolean
        
        '''<summary>
        '''The OnMonday element
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=8)>  _
        Public OnMonday As Boolean
        
        '''<summary>
        '''The OnTuesday element
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=9)>  _
        Public OnTuesday As Boolean
        
        '''<summary>
        '''The OnWednsday element
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=10)>  _
        Public OnWednsday As Boolean
        
        '''<summary>
        '''The OnThursday element
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=11)>  _
        Public OnThursday As Boolean
        
        '''<summary>
        '''The OnFriday element
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=12)>  _
        Public OnFriday As Boolean
        
        '''<summary>
        '''The OnSaturday element
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=13)>  _
        Public OnSaturday As Boolean
        
        '''<summary>
        '''The SendInterval element
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=14)>  _
        Public SendInterval As Integer
        
        ''' <summary>
        ''' Integers start at 0, Booleans at False and strings at Nothing. Sending this unchanged
        ''' transmits every flag and interval at those values.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Positional order matches the Order values. Nine Booleans sit side by side:
        ''' analizeProcesses, CheckEnabled, then Sunday through Saturday. A shifted argument
        ''' therefore silently moves a flag to a neighbouring day. StartTime and EndTime are passed
        ''' through as plain strings without parsing.
        ''' </summary>
        Public Sub New(ByVal mail As String, ByVal PW As String, ByVal interval As Integer, ByVal StartTime As String, ByVal EndTime As String, ByVal analizeProcesses As Boolean, ByVal CheckEnabled As Boolean, ByVal OnSunday As Boolean, ByVal OnMonday As Boolean, ByVal OnTuesday As Boolean, ByVal OnWednsday As Boolean, ByVal OnThursday As Boolean, ByVal OnFriday As Boolean, ByVal OnSaturday As Boolean, ByVal SendInterval As Integer)
            MyBase.New
            Me.mail = mail
            Me.PW = PW
            Me.interval = interval
            Me.StartTime = StartTime
            Me.EndTime = EndTime
            Me.analizeProcesses = analizeProcesses
            Me.CheckEnabled = CheckEnabled
            Me.OnSunday = OnSunday
            Me.OnMonday = OnMonday
            Me.OnTuesday = OnTuesday
            Me.OnWednsday = OnWednsday
            Me.OnThursday = OnThursday
            Me.OnFriday = OnFriday
            Me.OnSaturday = OnSaturday
            Me.SendInterval = SendInterval
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply message for SetPreferences102; it binds the SetPreferences102Response element to Body.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class SetPreferences102Response
        
        '''<summary>
        '''The body of the message.
        '''</summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="SetPreferences102Response", [Namespace]:="http://www.mobile-service.example/", Order:=0)>  _
        Public Body As Global.TalneDex.TalneDexNet2Service.SetPreferences102ResponseBody
        
        ''' <summary>
        ''' Body stays Nothing until the reply is read.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Keeps the body reference it is given.
        ''' </summary>
        Public Sub New(ByVal Body As Global.TalneDex.TalneDexNet2Service.SetPreferences102ResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Has no members and no explicit namespace, so the reply returns nothing beyond its arrival.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute()>  _
    Public Class SetPreferences102ResponseBody
        
        ''' <summary>
        ''' The only constructor; it has no fields to set.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
    End Class
    
    ''' <summary>
    ''' Request message for GetPreferences102; its Body element is GetPreferences102 in the shared
    ''' namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetPreferences102Request
        
        '''<summary>
        '''The body of the message.
        '''</summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetPreferences102", [Namespace]:="http://www.mobile-service.example/", Order:=0)>  _
        Public Body As Global.TalneDex.TalneDexNet2Service.GetPreferences102RequestBody
        
        ''' <summary>
        ''' Body stays Nothing until assigned.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Stores the body reference as given.
        ''' </summary>
        Public Sub New(ByVal Body As Global.TalneDex.TalneDexNet2Service.GetPreferences102RequestBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Seventeen members in Order 0 to 16. After mail and sz come userAuthenticated, the same
    ''' preference fields as SetPreferences102RequestBody, and AddURL. Each shared field's Order is
    ''' one higher than in that type: OnSunday is 8 here and 7 there, SendInterval 15 here and 14
    ''' there. The value-type members are always written, even in this request.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.mobile-service.example/")>  _
    Public Class GetPreferences102RequestBody
        
        '''<summary>
        '''The mail element
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=0)>  _
        Public mail As String
        
        '''<summary>
        '''The sz element
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=1)>  _
        Public sz As String
        
        '''<summary>
        '''The userAuthenticated element
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public userAuthenticated As Boolean
        
        '''<summary>
        '''The interval element
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=3)>  _
        Public interval As Integer
        
        '''<summary>
        '''The StartTime element
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public StartTime As String
        
        '''<summary>
        '''The EndTime element
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=5)>  _
        Public EndTime As String
        
        '''<summary>
        '''The analizeProcesses element
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=6)>  _
        Public analizeProcesses As Boolean
        
        '''<summary>
        '''The CheckEnabled element
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=7)>  _
        Public CheckEnabled As Boolean
        
        '''<summary>
        '''The OnSunday element
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=8)>  _
        Public OnSunday As Boolean
        
        '''<summary>
        '''The OnMonday element
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=9)>  _
        Public OnMonday As Boolean
        
        '''<summary>
        '''The OnTuesday element
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=10)>  _
        Public OnTuesday As Boolean
        
        '''<summary>
        '''The OnWednsday element
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=11)>  _
        Public OnWednsday As Boolean
        
        '''<summary>
        '''The OnThursday element
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=12)>  _
        Public OnThursday As Boolean
        
        '''<summary>
        '''The OnFriday element
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=13)>  _
        Public OnFriday As Boolean
        
        '''<summary>
        '''The OnSaturday element
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=14)>  _
        Public OnSaturday As Boolean
        
        '''<summary>
        '''The SendInterval element
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=15)>  _
        Public SendInterval As Integer
        
        '''<summary>
        '''The AddURL element
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=16)>  _
        Public AddURL As String
        
        ''' <summary>
        ''' Numeric and Boolean members start at 0 and False, and strings at Nothing. The eleven
        ''' value-type members are still sent at those values.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Seventeen positional arguments in wire order. Every argument after sz lines up one place
        ''' later than in the SetPreferences102 constructor, so copying a call between the two
        ''' without naming arguments misplaces values.
        ''' </summary>
        Public Sub New(ByVal mail As String, ByVal sz As String, ByVal userAuthenticated As Boolean, ByVal interval As Integer, ByVal StartTime As String, ByVal EndTime As String, ByVal analizeProcesses As Boolean, ByVal CheckEnabled As Boolean, ByVal OnSunday As Boolean, ByVal OnMonday As Boolean, ByVal OnTuesday As Boolean, ByVal OnWednsday As Boolean, ByVal OnThursday As Boolean, ByVal OnFriday As Boolean, ByVal OnSaturday As Boolean, ByVal SendInterval As Integer, ByVal AddURL As String)
            MyBase.New
            Me.mail = mail
            Me.sz = sz
            Me.userAuthenticated = userAuthenticated
            Me.interval = interval
            Me.StartTime = StartTime
            Me.EndTime = EndTime
            Me.analizeProcesses = analizeProcesses
            Me.CheckEnabled = CheckEnabled
            Me.OnSunday = OnSunday
            Me.OnMonday = OnMonday
            Me.OnTuesday = OnTuesday
            Me.OnWednsday = OnWednsday
            Me.OnThursday = OnThursday
            Me.OnFriday = OnFriday
            Me.OnSaturday = OnSaturday
            Me.SendInterval = SendInterval
            Me.AddURL = AddURL
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply message for GetPreferences102; it binds the GetPreferences102Response element to Body.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=false)>  _
    Public Class GetPreferences102Response
        
        '''<summary>
        '''The body of the message.
        '''</summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="GetPreferences102Response", [Namespace]:="http://www.mobile-service.example/", Order:=0)>  _
        Public Body As Global.TalneDex.TalneDexNet2Service.GetPreferences102ResponseBody
        
        ''' <summary>
        ''' Body stays Nothing until the reply is read into it.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Keeps the body reference it is given.
        ''' </summary>
        Public Sub New(ByVal Body As Global.TalneDex.TalneDexNet2Service.GetPreferences102ResponseBody)
            MyBase.New
            Me.Body = Body
        End Sub
    End Class
    
    ''' <summary>
    ''' Sixteen members: a Boolean result at Order 0, then the same fields as the request from
    ''' userAuthenticated onwards, each one Order lower than in the request. For example,
    ''' SendInterval is 14 here and 15 in the request, and AddURL is 15 here and 16 there. Missing
    ''' strings read back as Nothing; missing numbers and flags read back as 0 and False.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced),  _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://www.mobile-service.example/")>  _
    Public Class GetPreferences102ResponseBody
        
        '''<summary>
        '''The GetPreferences102Result element
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)>  _
        Public GetPreferences102Result As Boolean
        
        '''<summary>
        '''The userAuthenticated element
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=1)>  _
        Public userAuthenticated As Boolean
        
        '''<summary>
        '''The interval element
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=2)>  _
        Public interval As Integer
        
        '''<summary>
        '''The StartTime element
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=3)>  _
        Public StartTime As String
        
        '''<summary>
        '''The EndTime element
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=4)>  _
        Public EndTime As String
        
        '''<summary>
        '''The analizeProcesses element
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=5)>  _
        Public analizeProcesses As Boolean
        
        '''<summary>
        '''The CheckEnabled element
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=6)>  _
        Public CheckEnabled As Boolean
        
        '''<summary>
        '''The OnSunday element
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=7)>  _
        Public OnSunday As Boolean
        
        '''<summary>
        '''The OnMonday element
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=8)>  _
        Public OnMonday As Boolean
        
        '''<summary>
        '''The OnTuesday element
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=9)>  _
        Public OnTuesday As Boolean
        
        '''<summary>
        '''The OnWednsday element
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=10)>  _
        Public OnWednsday As Boolean
        
        '''<summary>
        '''The OnThursday element
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=11)>  _
        Public OnThursday As Boolean
        
        '''<summary>
        '''The OnFriday element
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=12)>  _
        Public OnFriday As Boolean
        
        '''<summary>
        '''The OnSaturday element
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=13)>  _
        Public OnSaturday As Boolean
        
        '''<summary>
        '''The SendInterval element
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=14)>  _
        Public SendInterval As Integer
        
        '''<summary>
        '''The AddURL element
        '''</summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=false, Order:=15)>  _
        Public AddURL As String
        
        ''' <summary>
        ''' All members start at their defaults: the result False, integers 0 and strings Nothing.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' Argument order follows the wire order. To turn a reply into a
        ''' SetPreferences102RequestBody, copy the fields by name, because the two types'
        ''' constructors and Order values do not line up.
        ''' </summary>
        Public Sub New(ByVal GetPreferences102Result As Boolean, ByVal userAuthenticated As Boolean, ByVal interval As Integer, ByVal StartTime As String, ByVal EndTime As String, ByVal analizeProcesses As Boolean, ByVal CheckEnabled As Boolean, ByVal OnSunday As Boolean, ByVal OnMonday As Boolean, ByVal OnTuesday As Boolean, ByVal OnWednsday As Boolean, ByVal OnThursday As Boolean, ByVal OnFriday As Boolean, ByVal OnSaturday As Boolean, ByVal SendInterval As Integer, ByVal AddURL As String)
            MyBase.New
            Me.GetPreferences102Result = GetPreferences102Result
            Me.userAuthenticated = userAuthenticated
            Me.interval = interval
            Me.StartTime = StartTime
            Me.EndTime = EndTime
            Me.analizeProcesses = analizeProcesses
            Me.CheckEnabled = CheckEnabled
            Me.OnSunday = OnSunday
            Me.OnMonday = OnMonday
            Me.OnTuesday = OnTuesday
            Me.OnWednsday = OnWednsday
            Me.OnThursday = OnThursday
            Me.OnFriday = OnFriday
            Me.OnSaturday = OnSaturday
            Me.SendInterval = SendInterval
            Me.AddURL = AddURL
        End Sub
    End Class
    
End Namespace
