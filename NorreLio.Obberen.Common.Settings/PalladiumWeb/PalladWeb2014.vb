Imports System.Web.Services
Imports System.Web.Services.Protocols

Namespace Global.NorreLio.PalladiumUpdater.PalladiumWeb

    ''' <summary>
    ''' Client of the licence and updates web service (SOAP 1.1, document/literal), with the
    ''' operations clProdSet calls. Its address is the setting PallComLibSt_PalladiumWeb_PalladWeb2014,
    ''' which the program's .config may override.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="PalladWeb2014Soap", [Namespace]:="http://updates-service.example/")>  _
    Public Class PalladWeb2014
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' Each new instance reads the endpoint from the shared settings object at construction, so
        ''' a settings change made while the program runs reaches only clients created after it.
        ''' </summary>
        Public Sub New()
            ' The base constructor runs first, so the library defaults for timeout and credentials
            ' are already in place when the URL is applied.
            MyBase.New
            ' The URL goes straight to the inherited Url property. Unlike CLIGenericListener,
            ' nothing here turns on default credentials for a local endpoint, so
            ' UseDefaultCredentials keeps the library default unless a caller sets it.
            Me.Url = Global.NorreLio.Obberen.Common.Settings.My.MySettings.Default.PallComLibSt_PalladiumWeb_PalladWeb2014
        End Sub

        ''' <summary>
        ''' With Wrapped and Literal, each argument becomes a child element named after its
        ''' parameter. The names Val, Val2, OldPassword and NewPassword therefore appear verbatim in
        ''' the request, and renaming one changes the message without breaking any call site.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://updates-service.example/ChangeActPassword", RequestNamespace:="http://updates-service.example/", ResponseNamespace:="http://updates-service.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ChangeActPassword(ByVal InstallKey As String, ByVal Val As String, ByVal Val2 As String, ByVal OldPassword As String, ByVal NewPassword As String) As clRegister
            ' The array order must match the parameter order. Both passwords travel as plain
            ' element text in the body, so only the URL scheme decides whether they are encrypted
            ' in transit.
            Dim results() As Object = Me.Invoke("ChangeActPassword", New Object() {InstallKey, Val, Val2, OldPassword, NewPassword})
            ' Element 0 is the reply already deserialized into the declared return type, so CType
            ' only changes the static type. All five clRegister-returning calls end this way.
            Return CType(results(0), clRegister)
        End Function

        ''' <summary>
        ''' ReActivation and DeActivation take the same eight parameters in the same order. Only the
        ''' action string and the Invoke name differ, so a mix-up between the two still compiles and
        ''' sends the opposite request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://updates-service.example/ReActivation", RequestNamespace:="http://updates-service.example/", ResponseNamespace:="http://updates-service.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ReActivation(ByVal InstallKey As String, ByVal HDDSerial As String, ByVal ProductID As String, ByVal Val As String, ByVal Val2 As String, ByVal MachineName As String, ByVal OSVersion As String, ByVal AppVersion As String) As clRegister
            ' The eight values go out in declaration order, InstallKey first and AppVersion last,
            ' each under its own parameter name.
            Dim results() As Object = Me.Invoke("ReActivation", New Object() {InstallKey, HDDSerial, ProductID, Val, Val2, MachineName, OSVersion, AppVersion})
            Return CType(results(0), clRegister)
        End Function

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://updates-service.example/DeActivation", RequestNamespace:="http://updates-service.example/", ResponseNamespace:="http://updates-service.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeActivation(ByVal InstallKey As String, ByVal HDDSerial As String, ByVal ProductID As String, ByVal Val As String, ByVal Val2 As String, ByVal MachineName As String, ByVal OSVersion As String, ByVal AppVersion As String) As clRegister
            ' Same argument list as ReActivation. The action string set by the attribute above is
            ' what tells the server this is a deactivation.
            Dim results() As Object = Me.Invoke("DeActivation", New Object() {InstallKey, HDDSerial, ProductID, Val, Val2, MachineName, OSVersion, AppVersion})
            Return CType(results(0), clRegister)
        End Function

        ''' <summary>
        ''' A DataSet reply is read by the XML serializer together with its inline schema, so the
        ''' caller gets typed tables without a separate schema file.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://updates-service.example/FindAccountants", RequestNamespace:="http://updates-service.example/", ResponseNamespace:="http://updates-service.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function FindAccountants() As System.Data.DataSet
            ' New Object() {} is an empty array, so the request holds only an empty
            ' FindAccountants wrapper element.
            Dim results() As Object = Me.Invoke("FindAccountants", New Object() {})
            Return CType(results(0), System.Data.DataSet)
        End Function

        ''' <summary>
        ''' ActivateOnly sends the eight ReActivation values plus ActPwd and the Integer
        ''' SaleChannelID, which goes out as decimal text.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://updates-service.example/ActivateOnly", RequestNamespace:="http://updates-service.example/", ResponseNamespace:="http://updates-service.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ActivateOnly(ByVal InstallKey As String, ByVal HDDSerial As String, ByVal ProductID As String, ByVal Val As String, ByVal Val2 As String, ByVal MachineName As String, ByVal OSVersion As String, ByVal AppVersion As String, ByVal ActPwd As String, ByVal SaleChannelID As Integer) As clRegister
            ' Ten arguments: the eight shared with ReActivation, in the same order, followed by
            ' ActPwd and SaleChannelID.
            Dim results() As Object = Me.Invoke("ActivateOnly", New Object() {InstallKey, HDDSerial, ProductID, Val, Val2, MachineName, OSVersion, AppVersion, ActPwd, SaleChannelID})
            Return CType(results(0), clRegister)
        End Function

        ''' <summary>
        ''' The older key InstallKey2013 comes before the current InstallKey. Element names follow
        ''' parameter names, so swapping the two values at a call site would send each key under the
        ''' other's name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://updates-service.example/RegisterUsingPrevRelease", RequestNamespace:="http://updates-service.example/", ResponseNamespace:="http://updates-service.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function RegisterUsingPrevRelease(ByVal InstallKey2013 As String, ByVal InstallKey As String, ByVal HDDSerial As String, ByVal ProductID As String, ByVal Val As String, ByVal Val2 As String, ByVal Company As String, ByVal Contact As String, ByVal Address As String, ByVal City As String, ByVal Province As String, ByVal Postal As String, ByVal Country As String, ByVal Phone As String, ByVal Fax As String, ByVal Email As String, ByVal MachineName As String, ByVal OSVersion As String, ByVal AppVersion As String, ByVal SaleChannelID As Integer) As clRegister
            ' Twenty arguments: the two keys, the machine and product values, eight contact fields
            ' from Company to Email, then MachineName, OSVersion, AppVersion and SaleChannelID.
            Dim results() As Object = Me.Invoke("RegisterUsingPrevRelease", New Object() {InstallKey2013, InstallKey, HDDSerial, ProductID, Val, Val2, Company, Contact, Address, City, Province, Postal, Country, Phone, Fax, Email, MachineName, OSVersion, AppVersion, SaleChannelID})
            Return CType(results(0), clRegister)
        End Function

        ''' <summary>
        ''' Register has no previous-release key. Compared with RegisterUsingPrevRelease it adds
        ''' SEDAClient, serialized as true or false, plus the strings MajorDivision and MajorGroup
        ''' at the end.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://updates-service.example/Register", RequestNamespace:="http://updates-service.example/", ResponseNamespace:="http://updates-service.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Register(ByVal InstallKey As String, ByVal HDDSerial As String, ByVal ProductID As String, ByVal Val As String, ByVal Val2 As String, ByVal Company As String, ByVal Contact As String, ByVal Address As String, ByVal City As String, ByVal Province As String, ByVal Postal As String, ByVal Country As String, ByVal Phone As String, ByVal Fax As String, ByVal Email As String, ByVal MachineName As String, ByVal OSVersion As String, ByVal AppVersion As String, ByVal SaleChannelID As Integer, ByVal SEDAClient As Boolean, ByVal MajorDivision As String, ByVal MajorGroup As String) As clRegister
            ' Twenty-two arguments in declaration order. A new parameter must be added to both the
            ' signature and this array at the same position, or Invoke fails at run time.
            Dim results() As Object = Me.Invoke("Register", New Object() {InstallKey, HDDSerial, ProductID, Val, Val2, Company, Contact, Address, City, Province, Postal, Country, Phone, Fax, Email, MachineName, OSVersion, AppVersion, SaleChannelID, SEDAClient, MajorDivision, MajorGroup})
            Return CType(results(0), clRegister)
        End Function
    End Class

End Namespace
