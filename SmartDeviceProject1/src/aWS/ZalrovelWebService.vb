Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace aWS
    
    ''' <summary>
    ''' Client proxy that calls a remote SOAP web service over HTTP, with one wrapper for each
    ''' remote operation, and a Begin/End pair to run the same call asynchronously. Each synchronous
    ''' method packs its arguments into an object array in declaration order and passes it to the
    ''' inherited Invoke, which serializes the request, posts it to Url and returns the response
    ''' values as an object array. The Begin method sends the identical argument array through
    ''' BeginInvoke, and the End method unpacks EndInvoke's array exactly as the synchronous method
    ''' does. Settings such as Url, credentials and timeout live on the inherited protocol object
    ''' and are shared by every call on the same instance.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="ZalrovelWebServiceSoap", [Namespace]:="http://localhost:85/armawebservice/")>  _
    Public Class ZalrovelWebService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Fixes the endpoint at construction; callers can assign a different Url on the instance
        ''' before the first call to redirect every later request.
        ''' </summary>
        Public Sub New()
            MyBase.New
            ' Url is read at call time by Invoke and BeginInvoke, so changing it afterwards
            ' affects only calls started after the change.
            Me.Url = "http://203.0.113.10:85/armawebservice/service1.asmx"
        End Sub
        
        ''' <summary>
        ''' The attribute supplies the SOAPAction header and request and response namespaces.
        ''' Wrapped style puts the arguments inside one element named after the operation, and
        ''' Literal use sends them without SOAP encoding type attributes.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://localhost:85/armawebservice/VersionVerify", RequestNamespace:="http://localhost:85/armawebservice/", ResponseNamespace:="http://localhost:85/armawebservice/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function VersionVerify() As String
            ' Invoke finds the SOAP metadata by looking up the method named by the string in this
            ' class, so the string must match the attributed method's name exactly. New Object(-1)
            ' {} has upper bound -1, which makes an array of zero elements, meaning the request
            ' carries no arguments.
            Dim results() As Object = Me.Invoke("VersionVerify", New Object(-1) {})
            ' The response array holds the return value at index 0. If the server returns no
            ' value, the cast yields Nothing rather than an exception.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Starts the same request without blocking. The callback, if given, runs when the response
        ''' arrives, and asyncState is handed back through the IAsyncResult for the caller's own
        ''' bookkeeping.
        ''' </summary>
        Public Function BeginVersionVerify(ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' BeginInvoke reuses the metadata of the synchronous VersionVerify by name, so this
            ' pair works only while that attributed method keeps its name.
            Return Me.BeginInvoke("VersionVerify", New Object(-1) {}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Pass the IAsyncResult returned by BeginVersionVerify. Any SOAP fault or transport error
        ''' from the call is thrown here, not in Begin.
        ''' </summary>
        Public Function EndVersionVerify(ByVal asyncResult As System.IAsyncResult) As String
            ' EndInvoke blocks until the response is complete if it has not arrived yet.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' The DataSet argument is serialized by the XML serializer as schema plus data, so large
        ''' sets make large requests.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://localhost:85/armawebservice/SaveSettingsXML", RequestNamespace:="http://localhost:85/armawebservice/", ResponseNamespace:="http://localhost:85/armawebservice/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveSettingsXML(ByVal strUserName As String, ByVal strPassword As String, ByVal SettingsXML As System.Data.DataSet) As Boolean
            ' The argument order (user name, password, DataSet) must match the parameter order the
            ' server's operation declares. Swapping them would put each value into the wrong
            ' element.
            Dim results() As Object = Me.Invoke("SaveSettingsXML", New Object() {strUserName, strPassword, SettingsXML})
            ' Converting Nothing to Boolean gives False in Visual Basic, so a missing result reads
            ' the same as a False result.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Takes the same three arguments as SaveSettingsXML, followed by the callback and state
        ''' that every Begin method adds.
        ''' </summary>
        Public Function BeginSaveSettingsXML(ByVal strUserName As String, ByVal strPassword As String, ByVal SettingsXML As System.Data.DataSet, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SaveSettingsXML", New Object() {strUserName, strPassword, SettingsXML}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns what SaveSettingsXML would have returned, and rethrows any failure of the
        ''' asynchronous call.
        ''' </summary>
        Public Function EndSaveSettingsXML(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Sends credentials only, and receives a whole DataSet deserialized from the response.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://localhost:85/armawebservice/GetSettingsXML", RequestNamespace:="http://localhost:85/armawebservice/", ResponseNamespace:="http://localhost:85/armawebservice/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSettingsXML(ByVal strUserName As String, ByVal strPassword As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetSettingsXML", New Object() {strUserName, strPassword})
            ' The DataSet is built fresh from the response XML, so changing it has no effect on
            ' the server until it is sent back, for example through SaveSettingsXML.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Asynchronous form of GetSettingsXML with the same two leading arguments.
        ''' </summary>
        Public Function BeginGetSettingsXML(ByVal strUserName As String, ByVal strPassword As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetSettingsXML", New Object() {strUserName, strPassword}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' The cast can yield Nothing if the response carries no DataSet element, so check before
        ''' using the result.
        ''' </summary>
        Public Function EndGetSettingsXML(ByVal asyncResult As System.IAsyncResult) As System.Data.DataSet
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        ''' <summary>
        ''' Returns a string array. An empty response gives either an empty array or Nothing,
        ''' depending on what the server sends.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://localhost:85/armawebservice/ShowMissions", RequestNamespace:="http://localhost:85/armawebservice/", ResponseNamespace:="http://localhost:85/armawebservice/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ShowMissions(ByVal strUserName As String, ByVal strPassword As String) As String()
            Dim results() As Object = Me.Invoke("ShowMissions", New Object() {strUserName, strPassword})
            ' The cast to String() succeeds only because the serializer already built a string
            ' array from the declared return type.
            Return CType(results(0),String())
        End Function
        
        ''' <summary>
        ''' Same request as ShowMissions, sent without waiting for the reply.
        ''' </summary>
        Public Function BeginShowMissions(ByVal strUserName As String, ByVal strPassword As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ShowMissions", New Object() {strUserName, strPassword}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Unpacks index 0 of the asynchronous result into the same String() type as ShowMissions.
        ''' </summary>
        Public Function EndShowMissions(ByVal asyncResult As System.IAsyncResult) As String()
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String())
        End Function
        
        ''' <summary>
        ''' With Option Strict Off and no As clause, both parameters are Object. The serializer
        ''' writes whatever runtime value arrives, typed by that value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://localhost:85/armawebservice/StartServer", RequestNamespace:="http://localhost:85/armawebservice/", ResponseNamespace:="http://localhost:85/armawebservice/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function StartServer(ByVal strUserName, ByVal strPassword) As String
            ' The values are placed in the array as received, with no conversion to String first.
            Dim results() As Object = Me.Invoke("StartServer", New Object() {strUserName, strPassword})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Declares its parameters As Object to match the synchronous StartServer.
        ''' </summary>
        Public Function BeginStartServer(ByVal strUserName As Object, ByVal strPassword As Object, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("StartServer", New Object() {strUserName, strPassword}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the server's string reply, or Nothing if it sent none.
        ''' </summary>
        Public Function EndStartServer(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Parameters are untyped, like StartServer, so they are passed as Object.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://localhost:85/armawebservice/StopServer", RequestNamespace:="http://localhost:85/armawebservice/", ResponseNamespace:="http://localhost:85/armawebservice/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function StopServer(ByVal strUserName, ByVal strPassword) As Boolean
            Dim results() As Object = Me.Invoke("StopServer", New Object() {strUserName, strPassword})
            ' A missing result converts to False here, the same as an explicit False reply.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Asynchronous pair for StopServer. EndStopServer must receive this method's IAsyncResult,
        ''' not one from another Begin method.
        ''' </summary>
        Public Function BeginStopServer(ByVal strUserName As Object, ByVal strPassword As Object, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("StopServer", New Object() {strUserName, strPassword}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Unpacks the Boolean result in the same way as StopServer.
        ''' </summary>
        Public Function EndStopServer(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Returns a Boolean from two untyped credential arguments.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://localhost:85/armawebservice/ServerStatus", RequestNamespace:="http://localhost:85/armawebservice/", ResponseNamespace:="http://localhost:85/armawebservice/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ServerStatus(ByVal strUserName, ByVal strPassword) As Boolean
            Dim results() As Object = Me.Invoke("ServerStatus", New Object() {strUserName, strPassword})
            ' As with the other Boolean results, Nothing becomes False during the conversion.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Starts ServerStatus asynchronously. The callback may run on a different thread from the
        ''' one that called Begin.
        ''' </summary>
        Public Function BeginServerStatus(ByVal strUserName As Object, ByVal strPassword As Object, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ServerStatus", New Object() {strUserName, strPassword}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Blocks if the call is still in progress, then returns the Boolean result.
        ''' </summary>
        Public Function EndServerStatus(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Sends the mission name as a third string alongside the credentials.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://localhost:85/armawebservice/DeleteMission", RequestNamespace:="http://localhost:85/armawebservice/", ResponseNamespace:="http://localhost:85/armawebservice/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteMission(ByVal strUserName As String, ByVal strPassword As String, ByVal MissionName As String) As Boolean
            ' MissionName comes last, matching its position in the declared signature.
            Dim results() As Object = Me.Invoke("DeleteMission", New Object() {strUserName, strPassword, MissionName})
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Asynchronous form of DeleteMission with the same three string arguments.
        ''' </summary>
        Public Function BeginDeleteMission(ByVal strUserName As String, ByVal strPassword As String, ByVal MissionName As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("DeleteMission", New Object() {strUserName, strPassword, MissionName}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the Boolean outcome of the asynchronous delete.
        ''' </summary>
        Public Function EndDeleteMission(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' The XmlElement attribute makes the byte array travel as base64 text. strReturn is ByRef,
        ''' so it is both sent in the request and overwritten with the value the server returns for
        ''' it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://localhost:85/armawebservice/UploadFile", RequestNamespace:="http://localhost:85/armawebservice/", ResponseNamespace:="http://localhost:85/armawebservice/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UploadFile(ByVal strUserName As String, ByVal strPassword As String, ByVal strFileName As String, <System.Xml.Serialization.XmlElement(DataType:="base64Binary")> ByVal objFile() As Byte, ByRef strReturn As String) As String
            ' strReturn is included in the request array because a ByRef parameter is an in/out
            ' element of the SOAP message.
            Dim results() As Object = Me.Invoke("UploadFile", New Object() {strUserName, strPassword, strFileName, objFile, strReturn})
            ' Output parameters follow the return value in the results array, so index 1 holds the
            ' returned strReturn. Reading index 0 here would copy the return value instead.
            strReturn = CType(results(1),String)
            ' Index 0 stays the function's own return value, separate from the ByRef output.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Here strReturn is ByVal: only its initial value is sent. The server's returned value is
        ''' recovered through EndUploadFile's ByRef parameter.
        ''' </summary>
        Public Function BeginUploadFile(ByVal strUserName As String, ByVal strPassword As String, ByVal strFileName As String, ByVal objFile() As Byte, ByVal strReturn As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("UploadFile", New Object() {strUserName, strPassword, strFileName, objFile, strReturn}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Gives back both results of the upload: the return value, and strReturn written through
        ''' the ByRef argument.
        ''' </summary>
        Public Function EndUploadFile(ByVal asyncResult As System.IAsyncResult, ByRef strReturn As String) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' As in the synchronous version, the output parameter sits at index 1 after the return
            ' value.
            strReturn = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Returns an Integer computed by the server from the two credentials.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://localhost:85/armawebservice/CheckUser", RequestNamespace:="http://localhost:85/armawebservice/", ResponseNamespace:="http://localhost:85/armawebservice/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckUser(ByVal strUserName As String, ByVal strPassword As String) As Integer
            Dim results() As Object = Me.Invoke("CheckUser", New Object() {strUserName, strPassword})
            ' Converting Nothing to Integer yields 0, so a missing result is indistinguishable
            ' from a 0 reply.
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' Asynchronous form of CheckUser.
        ''' </summary>
        Public Function BeginCheckUser(ByVal strUserName As String, ByVal strPassword As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("CheckUser", New Object() {strUserName, strPassword}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the same Integer conversion as CheckUser, including 0 when the result is absent.
        ''' </summary>
        Public Function EndCheckUser(ByVal asyncResult As System.IAsyncResult) As Integer
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' Returns a standalone DataTable rather than a DataSet, deserialized with its schema from
        ''' the response.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://localhost:85/armawebservice/GetUsers", RequestNamespace:="http://localhost:85/armawebservice/", ResponseNamespace:="http://localhost:85/armawebservice/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUsers(ByVal strUserName As String, ByVal strPassword As String) As System.Data.DataTable
            Dim results() As Object = Me.Invoke("GetUsers", New Object() {strUserName, strPassword})
            ' The cast relies on the response element being deserialized into the declared
            ' DataTable type.
            Return CType(results(0),System.Data.DataTable)
        End Function
        
        ''' <summary>
        ''' Starts GetUsers without waiting for the table to arrive.
        ''' </summary>
        Public Function BeginGetUsers(ByVal strUserName As String, ByVal strPassword As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("GetUsers", New Object() {strUserName, strPassword}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the deserialized DataTable, or Nothing if none came back.
        ''' </summary>
        Public Function EndGetUsers(ByVal asyncResult As System.IAsyncResult) As System.Data.DataTable
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Data.DataTable)
        End Function
        
        ''' <summary>
        ''' Takes eight strings, all passed positionally. Dates and admin level travel as text, so
        ''' their format is whatever the caller supplies.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://localhost:85/armawebservice/ModifyUser", RequestNamespace:="http://localhost:85/armawebservice/", ResponseNamespace:="http://localhost:85/armawebservice/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ModifyUser(ByVal strUserName As String, ByVal strPassword As String, ByVal userFunction As String, ByVal userUsername As String, ByVal userPassword As String, ByVal userAdminLevel As String, ByVal userStartDate As String, ByVal userStopDate As String) As String
            ' The eight array elements must stay in declaration order, because Invoke maps them to
            ' message parts by position. For example, exchanging userStartDate and userStopDate
            ' would send each date under the other's element.
            Dim results() As Object = Me.Invoke("ModifyUser", New Object() {strUserName, strPassword, userFunction, userUsername, userPassword, userAdminLevel, userStartDate, userStopDate})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Same eight arguments as ModifyUser, in the same order, followed by callback and state.
        ''' </summary>
        Public Function BeginModifyUser(ByVal strUserName As String, ByVal strPassword As String, ByVal userFunction As String, ByVal userUsername As String, ByVal userPassword As String, ByVal userAdminLevel As String, ByVal userStartDate As String, ByVal userStopDate As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ModifyUser", New Object() {strUserName, strPassword, userFunction, userUsername, userPassword, userAdminLevel, userStartDate, userStopDate}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the server's string reply to the asynchronous ModifyUser.
        ''' </summary>
        Public Function EndModifyUser(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Untyped credential parameters, like the other server-control calls, and a single string
        ''' returned.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://localhost:85/armawebservice/BanGetList", RequestNamespace:="http://localhost:85/armawebservice/", ResponseNamespace:="http://localhost:85/armawebservice/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BanGetList(ByVal strUserName, ByVal strPassword) As String
            ' The two Object values are serialized according to their runtime types.
            Dim results() As Object = Me.Invoke("BanGetList", New Object() {strUserName, strPassword})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Asynchronous form of BanGetList.
        ''' </summary>
        Public Function BeginBanGetList(ByVal strUserName As Object, ByVal strPassword As Object, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("BanGetList", New Object() {strUserName, strPassword}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Unpacks the string result of BanGetList.
        ''' </summary>
        Public Function EndBanGetList(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' All three parameters are untyped Object. UserName is the third argument, after the
        ''' caller's own credentials.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://localhost:85/armawebservice/BanAddUser", RequestNamespace:="http://localhost:85/armawebservice/", ResponseNamespace:="http://localhost:85/armawebservice/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BanAddUser(ByVal strUserName, ByVal strPassword, ByVal UserName) As String
            ' UserName goes last, matching its place in the signature.
            Dim results() As Object = Me.Invoke("BanAddUser", New Object() {strUserName, strPassword, UserName})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Asynchronous form of BanAddUser with the same three Object arguments.
        ''' </summary>
        Public Function BeginBanAddUser(ByVal strUserName As Object, ByVal strPassword As Object, ByVal UserName As Object, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("BanAddUser", New Object() {strUserName, strPassword, UserName}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Returns the string reply to the asynchronous BanAddUser.
        ''' </summary>
        Public Function EndBanAddUser(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Mirrors BanAddUser in its signature, but targets the BanRemoveUser operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://localhost:85/armawebservice/BanRemoveUser", RequestNamespace:="http://localhost:85/armawebservice/", ResponseNamespace:="http://localhost:85/armawebservice/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BanRemoveUser(ByVal strUserName, ByVal strPassword, ByVal UserName) As String
            ' The operation name string selects this method's SOAP metadata. Copying the line from
            ' BanAddUser without changing the string would call the wrong operation.
            Dim results() As Object = Me.Invoke("BanRemoveUser", New Object() {strUserName, strPassword, UserName})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Asynchronous form of BanRemoveUser.
        ''' </summary>
        Public Function BeginBanRemoveUser(ByVal strUserName As Object, ByVal strPassword As Object, ByVal UserName As Object, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("BanRemoveUser", New Object() {strUserName, strPassword, UserName}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Last End method. Like the others, it must be given the IAsyncResult from its own Begin
        ''' method.
        ''' </summary>
        Public Function EndBanRemoveUser(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
    End Class
    
End Namespace
