Namespace LanraVio

    ''' <summary>
    ''' Request envelope for the validate operation. With IsWrapped set to False, the Body member is
    ''' written directly as the SOAP body's element, so no extra wrapper element is added around it.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"), _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False)> _
    Public Class RapidInv_ValidateRequest

        ''' <summary>
        ''' Serialized as the body element named RapidInv_Validate. It is the only body member, so
        ''' Order 0 just fixes its position.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="RapidInv_Validate", [Namespace]:="http://tempuri.org/", Order:=0)> _
        Public Body As RapidInv_ValidateRequestBody

        ''' <summary>
        ''' The parameterless form leaves Body as Nothing. The caller must assign it before sending,
        ''' as the email/firm overload of RapidInv_Validate does.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Takes the body object as given and stores the reference without copying it.
        ''' </summary>
        Public Sub New(ByVal Body As RapidInv_ValidateRequestBody)
            MyBase.New()
            Me.Body = Body
        End Sub
    End Class

    ''' <summary>
    ''' Data contract holding the validate operation's arguments. Fields are serialized in ascending
    ''' Order, so email always precedes firm on the wire.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"), _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")> _
    Public Class RapidInv_ValidateRequestBody

        ''' <summary>
        ''' EmitDefaultValue False means a Nothing email is left out of the message entirely rather
        ''' than sent as an empty or nil element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=0)> _
        Public email As String

        ''' <summary>
        ''' Order 1 places firm after email. The receiving side reads elements in this sequence, so
        ''' swapping the Order values changes the message shape.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=1)> _
        Public firm As String

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Sets both fields in one step; either may be Nothing, in which case that element is
        ''' omitted when serialized.
        ''' </summary>
        Public Sub New(ByVal email As String, ByVal firm As String)
            MyBase.New()
            Me.email = email
            Me.firm = firm
        End Sub
    End Class

    ''' <summary>
    ''' Response envelope for the validate operation, likewise unwrapped so the result body sits
    ''' directly in the SOAP body.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"), _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False)> _
    Public Class RapidInv_ValidateResponse

        ''' <summary>
        ''' Incoming XML is matched to this member by the element name RapidInv_ValidateResponse; a
        ''' reply under any other name leaves Body unset.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="RapidInv_ValidateResponse", [Namespace]:="http://tempuri.org/", Order:=0)> _
        Public Body As RapidInv_ValidateResponseBody

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal Body As RapidInv_ValidateResponseBody)
            MyBase.New()
            Me.Body = Body
        End Sub
    End Class

    ''' <summary>
    ''' Carries the single string result of the validate operation.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"), _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")> _
    Public Class RapidInv_ValidateResponseBody

        ''' <summary>
        ''' If the reply omits this element, the field stays Nothing, because EmitDefaultValue False
        ''' allows the element to be absent.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=0)> _
        Public RapidInv_ValidateResult As String

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal RapidInv_ValidateResult As String)
            MyBase.New()
            Me.RapidInv_ValidateResult = RapidInv_ValidateResult
        End Sub
    End Class

    ''' <summary>
    ''' Envelope for the validate-surrender operation. It has the same email/firm shape as the
    ''' validate request but a different body element name, which is what distinguishes the two
    ''' operations on the wire.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"), _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False)> _
    Public Class RapidInv_Validate_SurrenderRequest

        ''' <summary>
        ''' The element name RapidInv_Validate_Surrender is what the service dispatches on; it must
        ''' not be changed to match the validate request.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="RapidInv_Validate_Surrender", [Namespace]:="http://tempuri.org/", Order:=0)> _
        Public Body As RapidInv_Validate_SurrenderRequestBody

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal Body As RapidInv_Validate_SurrenderRequestBody)
            MyBase.New()
            Me.Body = Body
        End Sub
    End Class

    ''' <summary>
    ''' Arguments for validate-surrender, serialized as email then firm, with Nothing values
    ''' omitted.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"), _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")> _
    Public Class RapidInv_Validate_SurrenderRequestBody

        ''' <summary>
        ''' Omitted from the message when Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=0)> _
        Public email As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=1)> _
        Public firm As String

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal email As String, ByVal firm As String)
            MyBase.New()
            Me.email = email
            Me.firm = firm
        End Sub
    End Class

    ''' <summary>
    ''' Response envelope for validate-surrender, unwrapped like the others.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"), _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False)> _
    Public Class RapidInv_Validate_SurrenderResponse

        ''' <summary>
        ''' Deserialization expects exactly the element name RapidInv_Validate_SurrenderResponse.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="RapidInv_Validate_SurrenderResponse", [Namespace]:="http://tempuri.org/", Order:=0)> _
        Public Body As RapidInv_Validate_SurrenderResponseBody

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal Body As RapidInv_Validate_SurrenderResponseBody)
            MyBase.New()
            Me.Body = Body
        End Sub
    End Class

    ''' <summary>
    ''' Wraps the string returned by validate-surrender.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"), _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")> _
    Public Class RapidInv_Validate_SurrenderResponseBody

        ''' <summary>
        ''' Stays Nothing when the service sends no result element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=0)> _
        Public RapidInv_Validate_SurrenderResult As String

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal RapidInv_Validate_SurrenderResult As String)
            MyBase.New()
            Me.RapidInv_Validate_SurrenderResult = RapidInv_Validate_SurrenderResult
        End Sub
    End Class

    ''' <summary>
    ''' Envelope for the get-code operation, which sends one argument instead of the email/firm
    ''' pair.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"), _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False)> _
    Public Class RapidInv_GetCodeRequest

        ''' <summary>
        ''' Body element named RapidInv_GetCode.
        ''' </summary>
        <System.ServiceModel.MessageBodyMemberAttribute(Name:="RapidInv_GetCode", [Namespace]:="http://tempuri.org/", Order:=0)> _
        Public Body As RapidInv_GetCodeRequestBody

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal Body As RapidInv_GetCodeRequestBody)
            MyBase.New()
            Me.Body = Body
        End Sub
    End Class

    ''' <summary>
    ''' Holds the single num argument, carried as a string rather than a numeric type.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"), _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")> _
    Public Class RapidInv_GetCodeRequestBody

        ''' <summary>
        ''' A Nothing num produces a request whose body element has no num child at all.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=0)> _
        Public num As String

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal num As String)
            MyBase.New()
            Me.num = num
        End Sub
    End Class

    ''' <summary>
    ''' Response envelope for get-code.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"), _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False)> _
    Public Class RapidInv_GetCodeResponse

        <System.ServiceModel.MessageBodyMemberAttribute(Name:="RapidInv_GetCodeResponse", [Namespace]:="http://tempuri.org/", Order:=0)> _
        Public Body As RapidInv_GetCodeResponseBody

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal Body As RapidInv_GetCodeResponseBody)
            MyBase.New()
            Me.Body = Body
        End Sub
    End Class

    ''' <summary>
    ''' Wraps the string result of get-code.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"), _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")> _
    Public Class RapidInv_GetCodeResponseBody

        ''' <summary>
        ''' Nothing when the service omits the element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=0)> _
        Public RapidInv_GetCodeResult As String

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal RapidInv_GetCodeResult As String)
            MyBase.New()
            Me.RapidInv_GetCodeResult = RapidInv_GetCodeResult
        End Sub
    End Class

    ''' <summary>
    ''' Envelope for the surrender operation, sending the same email/firm pair as register and the
    ''' two validate calls.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"), _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False)> _
    Public Class RapidInv_SurrenderRequest

        <System.ServiceModel.MessageBodyMemberAttribute(Name:="RapidInv_Surrender", [Namespace]:="http://tempuri.org/", Order:=0)> _
        Public Body As RapidInv_SurrenderRequestBody

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal Body As RapidInv_SurrenderRequestBody)
            MyBase.New()
            Me.Body = Body
        End Sub
    End Class

    ''' <summary>
    ''' Surrender arguments, in the order email then firm.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"), _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")> _
    Public Class RapidInv_SurrenderRequestBody

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=0)> _
        Public email As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=1)> _
        Public firm As String

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal email As String, ByVal firm As String)
            MyBase.New()
            Me.email = email
            Me.firm = firm
        End Sub
    End Class

    ''' <summary>
    ''' Response envelope for surrender.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"), _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False)> _
    Public Class RapidInv_SurrenderResponse

        <System.ServiceModel.MessageBodyMemberAttribute(Name:="RapidInv_SurrenderResponse", [Namespace]:="http://tempuri.org/", Order:=0)> _
        Public Body As RapidInv_SurrenderResponseBody

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal Body As RapidInv_SurrenderResponseBody)
            MyBase.New()
            Me.Body = Body
        End Sub
    End Class

    ''' <summary>
    ''' Unlike the string results, this response carries a Boolean.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"), _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")> _
    Public Class RapidInv_SurrenderResponseBody

        ''' <summary>
        ''' EmitDefaultValue is not turned off here. A value type cannot be Nothing, so False is
        ''' always written and read explicitly rather than signalled by a missing element.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)> _
        Public RapidInv_SurrenderResult As Boolean

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Stores the Boolean result directly.
        ''' </summary>
        Public Sub New(ByVal RapidInv_SurrenderResult As Boolean)
            MyBase.New()
            Me.RapidInv_SurrenderResult = RapidInv_SurrenderResult
        End Sub
    End Class

    ''' <summary>
    ''' Envelope for the register operation.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"), _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False)> _
    Public Class RapidInv_RegisterRequest

        <System.ServiceModel.MessageBodyMemberAttribute(Name:="RapidInv_Register", [Namespace]:="http://tempuri.org/", Order:=0)> _
        Public Body As RapidInv_RegisterRequestBody

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal Body As RapidInv_RegisterRequestBody)
            MyBase.New()
            Me.Body = Body
        End Sub
    End Class

    ''' <summary>
    ''' Register arguments: email at Order 0 and firm at Order 1, each omitted when Nothing.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"), _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")> _
    Public Class RapidInv_RegisterRequestBody

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=0)> _
        Public email As String

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False, Order:=1)> _
        Public firm As String

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal email As String, ByVal firm As String)
            MyBase.New()
            Me.email = email
            Me.firm = firm
        End Sub
    End Class

    ''' <summary>
    ''' Response envelope for register.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"), _
     System.ServiceModel.MessageContractAttribute(IsWrapped:=False)> _
    Public Class RapidInv_RegisterResponse

        <System.ServiceModel.MessageBodyMemberAttribute(Name:="RapidInv_RegisterResponse", [Namespace]:="http://tempuri.org/", Order:=0)> _
        Public Body As RapidInv_RegisterResponseBody

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal Body As RapidInv_RegisterResponseBody)
            MyBase.New()
            Me.Body = Body
        End Sub
    End Class

    ''' <summary>
    ''' Carries the Boolean outcome of register.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0"), _
     System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://tempuri.org/")> _
    Public Class RapidInv_RegisterResponseBody

        ''' <summary>
        ''' Always serialized, so a missing element in a reply is not treated as False by this
        ''' member's settings.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Order:=0)> _
        Public RapidInv_RegisterResult As Boolean

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal RapidInv_RegisterResult As Boolean)
            MyBase.New()
            Me.RapidInv_RegisterResult = RapidInv_RegisterResult
        End Sub
    End Class

    ''' <summary>
    ''' Client proxy for the LanraVioSoap contract. Each operation is exposed twice: a message-level
    ''' method that forwards to the underlying channel, and a convenience overload that builds the
    ''' request envelope, calls through the contract and unwraps the single result.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "3.0.0.0")> _
    Public Class LanraVioSoapClient
        Inherits System.ServiceModel.ClientBase(Of LanraVioSoap)
        Implements LanraVioSoap

        ''' <summary>
        ''' Uses the client endpoint configuration from the application config file; construction
        ''' fails if the config cannot supply exactly one suitable endpoint.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Selects a named client endpoint from config; Security passes "LanraVioSoap" here.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub

        ''' <summary>
        ''' Uses the named endpoint's binding but replaces its address with the given string.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub

        ''' <summary>
        ''' Same as the previous overload but takes an EndpointAddress, which can also carry
        ''' identity and headers.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub

        ''' <summary>
        ''' Needs no configuration at all; the caller supplies both binding and address.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub

        ''' <summary>
        ''' Message-level entry point implementing the contract. EditorBrowsable Advanced hides it
        ''' from default IntelliSense listings in favour of the convenience overload.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public Function RapidInv_Validate(ByVal request As RapidInv_ValidateRequest) As RapidInv_ValidateResponse Implements LanraVioSoap.RapidInv_Validate
            ' ClientBase creates and opens the channel on first access to Channel, so the first
            ' call also pays the connection setup cost.
            Return MyBase.Channel.RapidInv_Validate(request)
        End Function

        ''' <summary>
        ''' Convenience overload: wraps email and firm in a fresh request and body, sends it, and
        ''' returns only the string result.
        ''' </summary>
        Public Function RapidInv_Validate(ByVal email As String, ByVal firm As String) As String
            Dim inValue As RapidInv_ValidateRequest = New RapidInv_ValidateRequest()
            inValue.Body = New RapidInv_ValidateRequestBody()
            inValue.Body.email = email
            inValue.Body.firm = firm
            ' Casting Me to the contract interface routes the call through the Implements member
            ' rather than recursing into this overload.
            Dim retVal As RapidInv_ValidateResponse = CType(Me, LanraVioSoap).RapidInv_Validate(inValue)
            ' Throws a NullReferenceException if the reply arrives without a body.
            Return retVal.Body.RapidInv_ValidateResult
        End Function

        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public Function RapidInv_Validate_Surrender(ByVal request As RapidInv_Validate_SurrenderRequest) As RapidInv_Validate_SurrenderResponse Implements LanraVioSoap.RapidInv_Validate_Surrender
            Return MyBase.Channel.RapidInv_Validate_Surrender(request)
        End Function

        ''' <summary>
        ''' Same pattern as RapidInv_Validate but for validate-surrender; the string result is
        ''' returned unchanged.
        ''' </summary>
        Public Function RapidInv_Validate_Surrender(ByVal email As String, ByVal firm As String) As String
            Dim inValue As RapidInv_Validate_SurrenderRequest = New RapidInv_Validate_SurrenderRequest()
            inValue.Body = New RapidInv_Validate_SurrenderRequestBody()
            inValue.Body.email = email
            inValue.Body.firm = firm
            Dim retVal As RapidInv_Validate_SurrenderResponse = CType(Me, LanraVioSoap).RapidInv_Validate_Surrender(inValue)
            Return retVal.Body.RapidInv_Validate_SurrenderResult
        End Function

        ''' <summary>
        ''' Implements the contract's RapidInv_GetCode under a different public name. The overload
        ''' below still reaches it through the interface cast, since interface dispatch follows
        ''' Implements rather than the method name.
        ''' </summary>
        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public Function LanraVio_LanraVioSoap_RapidInv_GetCode(ByVal request As RapidInv_GetCodeRequest) As RapidInv_GetCodeResponse Implements LanraVioSoap.RapidInv_GetCode
            Return MyBase.Channel.RapidInv_GetCode(request)
        End Function

        ''' <summary>
        ''' Builds a get-code request from num and returns the string result.
        ''' </summary>
        Public Function RapidInv_GetCode(ByVal num As String) As String
            Dim inValue As RapidInv_GetCodeRequest = New RapidInv_GetCodeRequest()
            inValue.Body = New RapidInv_GetCodeRequestBody()
            inValue.Body.num = num
            ' Calls the interface member, which lands on LanraVio_LanraVioSoap_RapidInv_GetCode
            ' above.
            Dim retVal As RapidInv_GetCodeResponse = CType(Me, LanraVioSoap).RapidInv_GetCode(inValue)
            Return retVal.Body.RapidInv_GetCodeResult
        End Function

        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public Function RapidInv_Surrender(ByVal request As RapidInv_SurrenderRequest) As RapidInv_SurrenderResponse Implements LanraVioSoap.RapidInv_Surrender
            Return MyBase.Channel.RapidInv_Surrender(request)
        End Function

        ''' <summary>
        ''' Returns the Boolean result of surrender; a reply without a body throws before any value
        ''' is returned.
        ''' </summary>
        Public Function RapidInv_Surrender(ByVal email As String, ByVal firm As String) As Boolean
            Dim inValue As RapidInv_SurrenderRequest = New RapidInv_SurrenderRequest()
            inValue.Body = New RapidInv_SurrenderRequestBody()
            inValue.Body.email = email
            inValue.Body.firm = firm
            Dim retVal As RapidInv_SurrenderResponse = CType(Me, LanraVioSoap).RapidInv_Surrender(inValue)
            Return retVal.Body.RapidInv_SurrenderResult
        End Function

        <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public Function RapidInv_Register(ByVal request As RapidInv_RegisterRequest) As RapidInv_RegisterResponse Implements LanraVioSoap.RapidInv_Register
            Return MyBase.Channel.RapidInv_Register(request)
        End Function

        ''' <summary>
        ''' Sends a register request for the email/firm pair and returns the service's Boolean
        ''' answer.
        ''' </summary>
        Public Function RapidInv_Register(ByVal email As String, ByVal firm As String) As Boolean
            Dim inValue As RapidInv_RegisterRequest = New RapidInv_RegisterRequest()
            inValue.Body = New RapidInv_RegisterRequestBody()
            inValue.Body.email = email
            inValue.Body.firm = firm
            Dim retVal As RapidInv_RegisterResponse = CType(Me, LanraVioSoap).RapidInv_Register(inValue)
            Return retVal.Body.RapidInv_RegisterResult
        End Function

        ''' <summary>
        ''' Has no message wrapper: the contract returns a Date directly. WriteExpDate uses it as an
        ''' external clock to check the local system date.
        ''' </summary>
        Public Function TodayDate() As Date Implements LanraVioSoap.TodayDate
            Return MyBase.Channel.TodayDate()
        End Function
    End Class
End Namespace
