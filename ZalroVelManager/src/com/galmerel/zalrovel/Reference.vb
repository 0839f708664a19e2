Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace com.galmerel.zalrovel
    
    ''' <summary>
    ''' Client proxy for the ZalrovelWebServiceSoap binding. Each operation has a blocking method, two
    ''' Async overloads and a private completion handler, all sharing one SOAP action name.
    ''' DebuggerStepThrough makes the debugger step over these members.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4927"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="ZalrovelWebServiceSoap", [Namespace]:="http://webservice.example/armawebservice/")>  _
    Public Class ZalrovelWebService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' One completion callback per operation. It is created on the first async call of that
        ''' operation and reused afterwards.
        ''' </summary>
        Private VersionVerifyOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Stays Nothing until the first ZalrovelVersionAsync call on this instance. From then on
        ''' it points at OnZalrovelVersionOperationCompleted.
        ''' </summary>
        Private ZalrovelVersionOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' GetLogsAsync fills this in on its first call. The method it points to raises
        ''' GetLogsCompleted.
        ''' </summary>
        Private GetLogsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Because this delegate is cached, every SaveSettingsXMLAsync call passes the same object
        ''' to InvokeAsync.
        ''' </summary>
        Private SaveSettingsXMLOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetSettingsXMLOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ShowMissionsOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for StartServerAsync. It is kept apart from the StartTSServer field so that
        ''' each operation's completion raises its own event.
        ''' </summary>
        Private StartServerOperationCompleted As System.Threading.SendOrPostCallback
        
        Private StartTSServerOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Used by StopServerAsync. It routes completions to OnStopServerOperationCompleted and so
        ''' to StopServerCompleted.
        ''' </summary>
        Private StopServerOperationCompleted As System.Threading.SendOrPostCallback
        
        Private StopTSServerOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for ServerStatusAsync. The String array reply reaches handlers through it.
        ''' </summary>
        Private ServerStatusOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ServerTSStatusOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DeleteMissionOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback behind UploadFileAsync. The handler it points to forwards the whole result
        ''' array, in which the server's strReturn value sits in the second slot.
        ''' </summary>
        Private UploadFileOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CheckUserOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetUsersOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback for ModifyUserAsync, set the first time that method runs.
        ''' </summary>
        Private ModifyUserOperationCompleted As System.Threading.SendOrPostCallback
        
        Private BanGetListOperationCompleted As System.Threading.SendOrPostCallback
        
        Private BanAddUserOperationCompleted As System.Threading.SendOrPostCallback
        
        Private BanRemoveUserOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Last of the per-operation callback fields. Each Async method checks its own field for
        ''' Nothing before assigning it, and nothing in this class sets a field back to Nothing.
        ''' </summary>
        Private MurmurFunctionOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' False only while default credentials were turned on automatically for a localhost start
        ''' URL and the caller has not assigned them. While False, the Url setter may turn them off
        ''' again. Once True, it stays True.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' After this constructor runs, Url holds the configured address and
        ''' useDefaultCredentialsSetExplicitly records whether the Url setter may still undo the
        ''' credentials. For example, a configured URL with host localhost and port 8080 ends with
        ''' UseDefaultCredentials True and the flag False. A URL with a remote host on port 80 ends
        ''' with the flag True and the credentials left at the base default.
        ''' </summary>
        Public Sub New()
            ' The base constructor runs first, so MyBase.Url and MyBase.UseDefaultCredentials
            ' already hold their base defaults when the Url setter and IsLocalFileSystemWebService
            ' read them on the next lines.
            MyBase.New
            ' The endpoint is read from application settings, so it can be changed in the config
            ' file. At this point MyBase.Url is still unset, which the local check treats as not
            ' local, so the setter only stores the value. A setting that is not an absolute URI
            ' makes the constructor throw, because of the check on the next line.
            Me.Url = My.MySettings.Default.ZalroVel_Manager_com_galmerel_zalrovel_ZalrovelWebService
            ' On a localhost address with port 1024 or higher, the current Windows credentials are
            ' sent by default. The flag stays False so that a later switch to a remote URL takes
            ' them back.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' This goes through the shadowing property, not MyBase, so it also sets
                ' useDefaultCredentialsSetExplicitly to True as a side effect. That is why the
                ' next line has to set the flag again.
                Me.UseDefaultCredentials = true
                ' This must come after the line above. If it were dropped or moved before it, the
                ' flag would stay True and the Url setter could never switch these automatic
                ' credentials off.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For any other address the base default for credentials is kept. The flag is set
                ' so the Url setter never changes it.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows the base Url so that changing the address can also undo credentials turned on
        ''' automatically for a localhost endpoint. Setting the URL through a base-class reference
        ''' bypasses this.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                ' The getter adds nothing. Code holding a base-class reference reads the same
                ' stored address.
                Return MyBase.Url
            End Get
            Set
                ' All three tests must hold: the old address is local, the credentials were turned
                ' on automatically, and the new address is not local. For example, from localhost
                ' port 8080 with the flag False, setting a remote host on port 80 passes all three
                ' and turns credentials off. Setting localhost port 9000 fails the third test and
                ' leaves them on. AndAlso stops at the first False test, so value is parsed as a
                ' URI here only when the first two tests pass. In that case a malformed value
                ' throws before MyBase.Url changes.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' This writes to MyBase, not to the shadowing property, so the flag stays
                    ' False. The setter only ever turns credentials off. Moving back to a
                    ' localhost URL later does not turn them on again.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The base URL must be assigned after the check, because the check reads the
                ' previous address from MyBase.Url. If the two steps were swapped, the check would
                ' compare the new URL with itself and never switch credentials off.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadows only hides the base property. Code that holds this object as a
        ''' SoapHttpClientProtocol or WebClientProtocol reference sets MyBase directly and skips the
        ''' flag. The same applies to Url.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                ' This reads straight from the base class, so the result includes the automatic
                ' changes made by the constructor and the Url setter.
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                ' The base property is the value the requests use. This setter only adds the flag
                ' update that follows it.
                MyBase.UseDefaultCredentials = value
                ' Any assignment, even False, marks the value as the caller's choice. From then on
                ' the Url setter leaves it alone.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Raised only for Async calls, never for the blocking ones. It fires through the
        ''' SynchronizationContext that was current when the Async method was called. In Windows
        ''' Forms that is the UI thread if the call started there.
        ''' </summary>
        Public Event VersionVerifyCompleted As VersionVerifyCompletedEventHandler
        
        ''' <summary>
        ''' Handlers receive ZalrovelVersionCompletedEventArgs built from the Results, Error,
        ''' Cancelled and UserState of the finished call.
        ''' </summary>
        Public Event ZalrovelVersionCompleted As ZalrovelVersionCompletedEventHandler
        
        ''' <summary>
        ''' Raised from OnGetLogsOperationCompleted, and only if at least one handler is attached at
        ''' that moment.
        ''' </summary>
        Public Event GetLogsCompleted As GetLogsCompletedEventHandler
        
        ''' <summary>
        ''' A handler attached after SaveSettingsXMLAsync was called still receives the event,
        ''' because the check for handlers happens when the call completes, not when it starts.
        ''' </summary>
        Public Event SaveSettingsXMLCompleted As SaveSettingsXMLCompletedEventHandler
        
        Public Event GetSettingsXMLCompleted As GetSettingsXMLCompletedEventHandler
        
        ''' <summary>
        ''' Its args wrap a Results array whose first slot is the String array of missions.
        ''' </summary>
        Public Event ShowMissionsCompleted As ShowMissionsCompletedEventHandler
        
        Public Event StartServerCompleted As StartServerCompletedEventHandler
        
        ''' <summary>
        ''' Paired with StartServerCompleted but separate from it, so a handler for one never sees
        ''' completions of the other.
        ''' </summary>
        Public Event StartTSServerCompleted As StartTSServerCompletedEventHandler
        
        Public Event StopServerCompleted As StopServerCompletedEventHandler
        
        Public Event StopTSServerCompleted As StopTSServerCompletedEventHandler
        
        ''' <summary>
        ''' The args wrap the Results array, whose first slot is the String array returned by
        ''' ServerStatus.
        ''' </summary>
        Public Event ServerStatusCompleted As ServerStatusCompletedEventHandler
        
        Public Event ServerTSStatusCompleted As ServerTSStatusCompletedEventHandler
        
        Public Event DeleteMissionCompleted As DeleteMissionCompletedEventHandler
        
        ''' <summary>
        ''' The only event here whose Results carry two values, the return string and the updated
        ''' strReturn, because UploadFile is the only operation with a ByRef parameter.
        ''' </summary>
        Public Event UploadFileCompleted As UploadFileCompletedEventHandler
        
        Public Event CheckUserCompleted As CheckUserCompletedEventHandler
        
        Public Event GetUsersCompleted As GetUsersCompletedEventHandler
        
        Public Event ModifyUserCompleted As ModifyUserCompletedEventHandler
        
        ''' <summary>
        ''' The args carry the single String that BanGetList returns.
        ''' </summary>
        Public Event BanGetListCompleted As BanGetListCompletedEventHandler
        
        Public Event BanAddUserCompleted As BanAddUserCompletedEventHandler
        
        Public Event BanRemoveUserCompleted As BanRemoveUserCompletedEventHandler
        
        ''' <summary>
        ''' As with the other events, if no handler is attached when MurmurFunction completes, the
        ''' result and any error are not reported anywhere.
        ''' </summary>
        Public Event MurmurFunctionCompleted As MurmurFunctionCompletedEventHandler
        
        ''' <summary>
        ''' Document/literal, wrapped: arguments travel as child elements named after the
        ''' parameters, inside an element named after the operation, in the service namespace.
        ''' Renaming a parameter or the method changes the XML the server receives, even though the
        ''' code still compiles.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://webservice.example/armawebservice/VersionVerify", RequestNamespace:="http://webservice.example/armawebservice/", ResponseNamespace:="http://webservice.example/armawebservice/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function VersionVerify() As String
            ' Invoke looks up the method by the name given and builds the request from its
            ' attributes and parameters. The string must therefore equal the method name exactly,
            ' and the array must follow the parameter order. New Object(-1) {} is an empty array
            ' because the operation takes no arguments. The call blocks until the reply arrives. A
            ' SOAP fault raises SoapException and a transport failure raises WebException.
            Dim results() As Object = Me.Invoke("VersionVerify", New Object(-1) {})
            ' Invoke returns the reply values with the return value first. This operation has no
            ' ByRef parameters, so the array holds just that one element.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Delegates to the other overload, so both share the callback caching there.
        ''' </summary>
        Public Overloads Sub VersionVerifyAsync()
            ' With Nothing as userState, this call cannot be told apart from other pending calls,
            ' either in the completion event or in CancelAsync.
            Me.VersionVerifyAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' userState goes to InvokeAsync unchanged and comes back as UserState in the event args.
        ''' Passing a distinct object for each call is what lets a handler or CancelAsync pick out
        ''' one request.
        ''' </summary>
        Public Overloads Sub VersionVerifyAsync(ByVal userState As Object)
            ' The delegate is cached in the field, so later calls reuse it instead of creating a
            ' new one.
            If (Me.VersionVerifyOperationCompleted Is Nothing) Then
                Me.VersionVerifyOperationCompleted = AddressOf Me.OnVersionVerifyOperationCompleted
            End If
            ' Returns at once. The result comes back through OnVersionVerifyOperationCompleted and
            ' the VersionVerifyCompleted event.
            Me.InvokeAsync("VersionVerify", New Object(-1) {}, Me.VersionVerifyOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The base class calls this when the request finishes, with arg holding the
        ''' InvokeCompletedEventArgs for that call.
        ''' </summary>
        Private Sub OnVersionVerifyOperationCompleted(ByVal arg As Object)
            ' VersionVerifyCompletedEvent is the hidden backing field of the event. When no
            ' handler is attached, the result, including any error or cancellation, is dropped
            ' without notice.
            If (Not (Me.VersionVerifyCompletedEvent) Is Nothing) Then
                ' The cast exposes Results, Error, Cancelled and UserState, which are passed into
                ' the typed event args below. A different argument type would raise
                ' InvalidCastException here.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled are passed on unchanged, so handlers must check them before
                ' using the result.
                RaiseEvent VersionVerifyCompleted(Me, New VersionVerifyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The first attribute argument is the SOAPAction header sent with the request. It must
        ''' match what the server expects for this operation, separately from the method name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://webservice.example/armawebservice/ZalrovelVersion", RequestNamespace:="http://webservice.example/armawebservice/", ResponseNamespace:="http://webservice.example/armawebservice/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ZalrovelVersion() As String
            ' Same blocking pattern as VersionVerify: the operation name must match the method,
            ' and there are no arguments.
            Dim results() As Object = Me.Invoke("ZalrovelVersion", New Object(-1) {})
            ' results(0) is the String from the reply.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Delegates with Nothing as userState, so concurrent ZalrovelVersion calls started this
        ''' way cannot be told apart in their events.
        ''' </summary>
        Public Overloads Sub ZalrovelVersionAsync()
            Me.ZalrovelVersionAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' On the first call the delegate is created and stored. Later calls reuse it.
        ''' </summary>
        Public Overloads Sub ZalrovelVersionAsync(ByVal userState As Object)
            If (Me.ZalrovelVersionOperationCompleted Is Nothing) Then
                Me.ZalrovelVersionOperationCompleted = AddressOf Me.OnZalrovelVersionOperationCompleted
            End If
            Me.InvokeAsync("ZalrovelVersion", New Object(-1) {}, Me.ZalrovelVersionOperationCompleted, userState)
        End Sub
        
        Private Sub OnZalrovelVersionOperationCompleted(ByVal arg As Object)
            ' The event field is tested before anything is built, so no event args object is
            ' created when nobody listens.
            If (Not (Me.ZalrovelVersionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ZalrovelVersionCompleted(Me, New ZalrovelVersionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' GetLogs sends its own SOAPAction. Only the file name goes in the body.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://webservice.example/armawebservice/GetLogs", RequestNamespace:="http://webservice.example/armawebservice/", ResponseNamespace:="http://webservice.example/armawebservice/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetLogs(ByVal LogFileName As String) As String
            ' LogFileName is the only argument. Unlike the operations below, no user name or
            ' password is sent.
            Dim results() As Object = Me.Invoke("GetLogs", New Object() {LogFileName})
            ' The log comes back as a single String. Nothing here splits or parses it.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub GetLogsAsync(ByVal LogFileName As String)
            Me.GetLogsAsync(LogFileName, Nothing)
        End Sub
        
        ''' <summary>
        ''' The argument array matches the blocking GetLogs call, so the server sees the same
        ''' request whichever way the call is made.
        ''' </summary>
        Public Overloads Sub GetLogsAsync(ByVal LogFileName As String, ByVal userState As Object)
            If (Me.GetLogsOperationCompleted Is Nothing) Then
                Me.GetLogsOperationCompleted = AddressOf Me.OnGetLogsOperationCompleted
            End If
            Me.InvokeAsync("GetLogs", New Object() {LogFileName}, Me.GetLogsOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetLogsOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetLogsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The log text reaches handlers through the event args built from
                ' invokeArgs.Results.
                RaiseEvent GetLogsCompleted(Me, New GetLogsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The DataSet argument is written into the request as XML, so its size grows with the
        ''' number of tables and rows it holds.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://webservice.example/armawebservice/SaveSettingsXML", RequestNamespace:="http://webservice.example/armawebservice/", ResponseNamespace:="http://webservice.example/armawebservice/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveSettingsXML(ByVal strUserName As String, ByVal strPassword As String, ByVal SettingsXML As System.Data.DataSet) As Boolean
            ' Every operation after GetLogs sends the user name and password as ordinary arguments
            ' on each call. The proxy stores neither between calls.
            Dim results() As Object = Me.Invoke("SaveSettingsXML", New Object() {strUserName, strPassword, SettingsXML})
            ' The Boolean reply is in results(0), and CType turns the Object back into a Boolean.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub SaveSettingsXMLAsync(ByVal strUserName As String, ByVal strPassword As String, ByVal SettingsXML As System.Data.DataSet)
            Me.SaveSettingsXMLAsync(strUserName, strPassword, SettingsXML, Nothing)
        End Sub
        
        ''' <summary>
        ''' SettingsXML sits in the third slot, as in the blocking method. The userState argument
        ''' stays on the client and is never sent.
        ''' </summary>
        Public Overloads Sub SaveSettingsXMLAsync(ByVal strUserName As String, ByVal strPassword As String, ByVal SettingsXML As System.Data.DataSet, ByVal userState As Object)
            If (Me.SaveSettingsXMLOperationCompleted Is Nothing) Then
                Me.SaveSettingsXMLOperationCompleted = AddressOf Me.OnSaveSettingsXMLOperationCompleted
            End If
            ' Returns at once. The Boolean outcome arrives later in SaveSettingsXMLCompleted, or
            ' is lost if no handler is attached.
            Me.InvokeAsync("SaveSettingsXML", New Object() {strUserName, strPassword, SettingsXML}, Me.SaveSettingsXMLOperationCompleted, userState)
        End Sub
        
        Private Sub OnSaveSettingsXMLOperationCompleted(ByVal arg As Object)
            If (Not (Me.SaveSettingsXMLCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error is set here when the save failed in transport or with a SOAP fault.
                ' Cancelled is set when CancelAsync was called with this call's userState.
                RaiseEvent SaveSettingsXMLCompleted(Me, New SaveSettingsXMLCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Only the two credential values are sent. The settings come back in the reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://webservice.example/armawebservice/GetSettingsXML", RequestNamespace:="http://webservice.example/armawebservice/", ResponseNamespace:="http://webservice.example/armawebservice/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSettingsXML(ByVal strUserName As String, ByVal strPassword As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetSettingsXML", New Object() {strUserName, strPassword})
            ' The DataSet is rebuilt on the client from the reply, so it is a separate object.
            ' Changes to it reach the server only when it is passed back to SaveSettingsXML.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetSettingsXMLAsync(ByVal strUserName As String, ByVal strPassword As String)
            Me.GetSettingsXMLAsync(strUserName, strPassword, Nothing)
        End Sub
        
        ''' <summary>
        ''' The credentials go in the same order as in the blocking GetSettingsXML.
        ''' </summary>
        Public Overloads Sub GetSettingsXMLAsync(ByVal strUserName As String, ByVal strPassword As String, ByVal userState As Object)
            If (Me.GetSettingsXMLOperationCompleted Is Nothing) Then
                Me.GetSettingsXMLOperationCompleted = AddressOf Me.OnGetSettingsXMLOperationCompleted
            End If
            Me.InvokeAsync("GetSettingsXML", New Object() {strUserName, strPassword}, Me.GetSettingsXMLOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetSettingsXMLOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetSettingsXMLCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' With the Async form, the DataSet is reached through the event args' Results,
                ' because GetSettingsXMLAsync has no return value.
                RaiseEvent GetSettingsXMLCompleted(Me, New GetSettingsXMLCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' ShowMissions takes the same two credential strings as GetSettingsXML and returns an
        ''' array instead of a single value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://webservice.example/armawebservice/ShowMissions", RequestNamespace:="http://webservice.example/armawebservice/", ResponseNamespace:="http://webservice.example/armawebservice/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ShowMissions(ByVal strUserName As String, ByVal strPassword As String) As String()
            ' The credentials go first and second, matching the parameter order of the signature.
            Dim results() As Object = Me.Invoke("ShowMissions", New Object() {strUserName, strPassword})
            ' Missions come back as a String array in reply order.
            Return CType(results(0),String())
        End Function
        
        Public Overloads Sub ShowMissionsAsync(ByVal strUserName As String, ByVal strPassword As String)
            Me.ShowMissionsAsync(strUserName, strPassword, Nothing)
        End Sub
        
        ''' <summary>
        ''' The Async form passes the same two values and gets the array back through
        ''' ShowMissionsCompleted.
        ''' </summary>
        Public Overloads Sub ShowMissionsAsync(ByVal strUserName As String, ByVal strPassword As String, ByVal userState As Object)
            If (Me.ShowMissionsOperationCompleted Is Nothing) Then
                Me.ShowMissionsOperationCompleted = AddressOf Me.OnShowMissionsOperationCompleted
            End If
            Me.InvokeAsync("ShowMissions", New Object() {strUserName, strPassword}, Me.ShowMissionsOperationCompleted, userState)
        End Sub
        
        Private Sub OnShowMissionsOperationCompleted(ByVal arg As Object)
            If (Not (Me.ShowMissionsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ShowMissionsCompleted(Me, New ShowMissionsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Here the credentials are typed Object, unlike the String parameters of the settings and
        ''' user operations, so any value compiles. The serializer writes each value's runtime type
        ''' into its element, and a type it cannot serialize fails only when the request is built.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://webservice.example/armawebservice/StartServer", RequestNamespace:="http://webservice.example/armawebservice/", ResponseNamespace:="http://webservice.example/armawebservice/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function StartServer(ByVal strUserName As Object, ByVal strPassword As Object) As String
            ' The two Object values are passed as given, with no conversion to String on the
            ' client.
            Dim results() As Object = Me.Invoke("StartServer", New Object() {strUserName, strPassword})
            ' The server's reply to the start request comes back as a String.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub StartServerAsync(ByVal strUserName As Object, ByVal strPassword As Object)
            Me.StartServerAsync(strUserName, strPassword, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same Object-typed parameters as the blocking StartServer. Values are neither checked nor
        ''' converted before the call.
        ''' </summary>
        Public Overloads Sub StartServerAsync(ByVal strUserName As Object, ByVal strPassword As Object, ByVal userState As Object)
            If (Me.StartServerOperationCompleted Is Nothing) Then
                Me.StartServerOperationCompleted = AddressOf Me.OnStartServerOperationCompleted
            End If
            Me.InvokeAsync("StartServer", New Object() {strUserName, strPassword}, Me.StartServerOperationCompleted, userState)
        End Sub
        
        Private Sub OnStartServerOperationCompleted(ByVal arg As Object)
            If (Not (Me.StartServerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent StartServerCompleted(Me, New StartServerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same Object-typed credentials as StartServer. The two differ only in operation name and
        ''' SOAPAction, so the compiler cannot catch a mix-up between them.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://webservice.example/armawebservice/StartTSServer", RequestNamespace:="http://webservice.example/armawebservice/", ResponseNamespace:="http://webservice.example/armawebservice/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function StartTSServer(ByVal strUserName As Object, ByVal strPassword As Object) As String
            ' The operation name passed here selects the StartTSServer method attributes, and with
            ' them its SOAPAction.
            Dim results() As Object = Me.Invoke("StartTSServer", New Object() {strUserName, strPassword})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub StartTSServerAsync(ByVal strUserName As Object, ByVal strPassword As Object)
            Me.StartTSServerAsync(strUserName, strPassword, Nothing)
        End Sub
        
        Public Overloads Sub StartTSServerAsync(ByVal strUserName As Object, ByVal strPassword As Object, ByVal userState As Object)
            If (Me.StartTSServerOperationCompleted Is Nothing) Then
                Me.StartTSServerOperationCompleted = AddressOf Me.OnStartTSServerOperationCompleted
            End If
            Me.InvokeAsync("StartTSServer", New Object() {strUserName, strPassword}, Me.StartTSServerOperationCompleted, userState)
        End Sub
        
        Private Sub OnStartTSServerOperationCompleted(ByVal arg As Object)
            If (Not (Me.StartTSServerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent StartTSServerCompleted(Me, New StartTSServerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Unlike StartServer, which returns a String, StopServer returns a Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://webservice.example/armawebservice/StopServer", RequestNamespace:="http://webservice.example/armawebservice/", ResponseNamespace:="http://webservice.example/armawebservice/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function StopServer(ByVal strUserName As Object, ByVal strPassword As Object) As Boolean
            Dim results() As Object = Me.Invoke("StopServer", New Object() {strUserName, strPassword})
            ' The Boolean comes from results(0), the only reply value.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub StopServerAsync(ByVal strUserName As Object, ByVal strPassword As Object)
            Me.StopServerAsync(strUserName, strPassword, Nothing)
        End Sub
        
        Public Overloads Sub StopServerAsync(ByVal strUserName As Object, ByVal strPassword As Object, ByVal userState As Object)
            If (Me.StopServerOperationCompleted Is Nothing) Then
                Me.StopServerOperationCompleted = AddressOf Me.OnStopServerOperationCompleted
            End If
            ' Returns at once. The Boolean result reaches handlers through StopServerCompleted.
            Me.InvokeAsync("StopServer", New Object() {strUserName, strPassword}, Me.StopServerOperationCompleted, userState)
        End Sub
        
        Private Sub OnStopServerOperationCompleted(ByVal arg As Object)
            If (Not (Me.StopServerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent StopServerCompleted(Me, New StopServerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The same shape as StopServer: Object credentials and a Boolean result, under a different
        ''' operation name and SOAPAction.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://webservice.example/armawebservice/StopTSServer", RequestNamespace:="http://webservice.example/armawebservice/", ResponseNamespace:="http://webservice.example/armawebservice/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function StopTSServer(ByVal strUserName As Object, ByVal strPassword As Object) As Boolean
            Dim results() As Object = Me.Invoke("StopTSServer", New Object() {strUserName, strPassword})
            ' results(0) holds the Boolean reply.
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub StopTSServerAsync(ByVal strUserName As Object, ByVal strPassword As Object)
            Me.StopTSServerAsync(strUserName, strPassword, Nothing)
        End Sub
        
        Public Overloads Sub StopTSServerAsync(ByVal strUserName As Object, ByVal strPassword As Object, ByVal userState As Object)
            If (Me.StopTSServerOperationCompleted Is Nothing) Then
                Me.StopTSServerOperationCompleted = AddressOf Me.OnStopTSServerOperationCompleted
            End If
            Me.InvokeAsync("StopTSServer", New Object() {strUserName, strPassword}, Me.StopTSServerOperationCompleted, userState)
        End Sub
        
        Private Sub OnStopTSServerOperationCompleted(ByVal arg As Object)
            If (Not (Me.StopTSServerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent StopTSServerCompleted(Me, New StopTSServerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' ServerStatus returns an array of strings, not a single value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://webservice.example/armawebservice/ServerStatus", RequestNamespace:="http://webservice.example/armawebservice/", ResponseNamespace:="http://webservice.example/armawebservice/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ServerStatus(ByVal strUserName As Object, ByVal strPassword As Object) As String()
            Dim results() As Object = Me.Invoke("ServerStatus", New Object() {strUserName, strPassword})
            ' The array comes back in reply order. Its elements are not interpreted here.
            Return CType(results(0),String())
        End Function
        
        Public Overloads Sub ServerStatusAsync(ByVal strUserName As Object, ByVal strPassword As Object)
            Me.ServerStatusAsync(strUserName, strPassword, Nothing)
        End Sub
        
        Public Overloads Sub ServerStatusAsync(ByVal strUserName As Object, ByVal strPassword As Object, ByVal userState As Object)
            If (Me.ServerStatusOperationCompleted Is Nothing) Then
                Me.ServerStatusOperationCompleted = AddressOf Me.OnServerStatusOperationCompleted
            End If
            ' The status array reaches handlers through ServerStatusCompleted, in the first slot
            ' of Results.
            Me.InvokeAsync("ServerStatus", New Object() {strUserName, strPassword}, Me.ServerStatusOperationCompleted, userState)
        End Sub
        
        Private Sub OnServerStatusOperationCompleted(ByVal arg As Object)
            If (Not (Me.ServerStatusCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ServerStatusCompleted(Me, New ServerStatusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Mirrors ServerStatus with Object credentials and a String array result, under its own
        ''' SOAPAction.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://webservice.example/armawebservice/ServerTSStatus", RequestNamespace:="http://webservice.example/armawebservice/", ResponseNamespace:="http://webservice.example/armawebservice/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ServerTSStatus(ByVal strUserName As Object, ByVal strPassword As Object) As String()
            Dim results() As Object = Me.Invoke("ServerTSStatus", New Object() {strUserName, strPassword})
            ' The array is returned as deserialized, with no filtering.
            Return CType(results(0),String())
        End Function
        
        Public Overloads Sub ServerTSStatusAsync(ByVal strUserName As Object, ByVal strPassword As Object)
            Me.ServerTSStatusAsync(strUserName, strPassword, Nothing)
        End Sub
        
        Public Overloads Sub ServerTSStatusAsync(ByVal strUserName As Object, ByVal strPassword As Object, ByVal userState As Object)
            If (Me.ServerTSStatusOperationCompleted Is Nothing) Then
                Me.ServerTSStatusOperationCompleted = AddressOf Me.OnServerTSStatusOperationCompleted
            End If
            Me.InvokeAsync("ServerTSStatus", New Object() {strUserName, strPassword}, Me.ServerTSStatusOperationCompleted, userState)
        End Sub
        
        Private Sub OnServerTSStatusOperationCompleted(ByVal arg As Object)
            If (Not (Me.ServerTSStatusCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ServerTSStatusCompleted(Me, New ServerTSStatusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Back to String credentials, plus MissionName as a third element that follows them.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://webservice.example/armawebservice/DeleteMission", RequestNamespace:="http://webservice.example/armawebservice/", ResponseNamespace:="http://webservice.example/armawebservice/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteMission(ByVal strUserName As String, ByVal strPassword As String, ByVal MissionName As String) As Boolean
            Dim results() As Object = Me.Invoke("DeleteMission", New Object() {strUserName, strPassword, MissionName})
            ' The Boolean reply comes from results(0).
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub DeleteMissionAsync(ByVal strUserName As String, ByVal strPassword As String, ByVal MissionName As String)
            Me.DeleteMissionAsync(strUserName, strPassword, MissionName, Nothing)
        End Sub
        
        Public Overloads Sub DeleteMissionAsync(ByVal strUserName As String, ByVal strPassword As String, ByVal MissionName As String, ByVal userState As Object)
            If (Me.DeleteMissionOperationCompleted Is Nothing) Then
                Me.DeleteMissionOperationCompleted = AddressOf Me.OnDeleteMissionOperationCompleted
            End If
            ' MissionName stays in the third slot, as in the blocking call.
            Me.InvokeAsync("DeleteMission", New Object() {strUserName, strPassword, MissionName}, Me.DeleteMissionOperationCompleted, userState)
        End Sub
        
        Private Sub OnDeleteMissionOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeleteMissionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeleteMissionCompleted(Me, New DeleteMissionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The base64Binary data type means the bytes are sent as base64 text, and each 3 bytes
        ''' become 4 characters. For example, a 300,000 byte file travels as 400,000 characters in
        ''' the request body.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://webservice.example/armawebservice/UploadFile", RequestNamespace:="http://webservice.example/armawebservice/", ResponseNamespace:="http://webservice.example/armawebservice/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UploadFile(ByVal strUserName As String, ByVal strPassword As String, ByVal strFileName As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal objFile() As Byte, ByRef strReturn As String) As String
            ' strReturn is both sent and received, so it takes a slot in the argument array like
            ' the other parameters.
            Dim results() As Object = Me.Invoke("UploadFile", New Object() {strUserName, strPassword, strFileName, objFile, strReturn})
            ' results(0) holds the return value and results(1) the new value of the ByRef
            ' strReturn, in that order. Reading them the other way round swaps the two strings.
            strReturn = CType(results(1),String)
            ' results(0) is the return value. It is read after strReturn has been updated from
            ' results(1).
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' The Async overloads take strReturn ByVal. The server's updated value comes back in the
        ''' completion event's results, not in the caller's variable.
        ''' </summary>
        Public Overloads Sub UploadFileAsync(ByVal strUserName As String, ByVal strPassword As String, ByVal strFileName As String, ByVal objFile() As Byte, ByVal strReturn As String)
            ' Passes Nothing as userState. strReturn is taken by value, so any change the server
            ' makes does not reach the caller's variable.
            Me.UploadFileAsync(strUserName, strPassword, strFileName, objFile, strReturn, Nothing)
        End Sub
        
        Public Overloads Sub UploadFileAsync(ByVal strUserName As String, ByVal strPassword As String, ByVal strFileName As String, ByVal objFile() As Byte, ByVal strReturn As String, ByVal userState As Object)
            If (Me.UploadFileOperationCompleted Is Nothing) Then
                Me.UploadFileOperationCompleted = AddressOf Me.OnUploadFileOperationCompleted
            End If
            ' strReturn is sent as the fifth value so the request matches the blocking UploadFile
            ' call.
            Me.InvokeAsync("UploadFile", New Object() {strUserName, strPassword, strFileName, objFile, strReturn}, Me.UploadFileOperationCompleted, userState)
        End Sub
        
        Private Sub OnUploadFileOperationCompleted(ByVal arg As Object)
            If (Not (Me.UploadFileCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' invokeArgs.Results holds both reply values here, the return string and
                ' strReturn, so the event args receive both.
                RaiseEvent UploadFileCompleted(Me, New UploadFileCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' CheckUser uses the same two String credentials as the settings operations.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://webservice.example/armawebservice/CheckUser", RequestNamespace:="http://webservice.example/armawebservice/", ResponseNamespace:="http://webservice.example/armawebservice/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckUser(ByVal strUserName As String, ByVal strPassword As String) As Integer
            ' CheckUser sends the same two credentials as the other operations and returns an
            ' Integer.
            Dim results() As Object = Me.Invoke("CheckUser", New Object() {strUserName, strPassword})
            ' The Integer is returned as received, and nothing here maps it to a meaning.
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub CheckUserAsync(ByVal strUserName As String, ByVal strPassword As String)
            Me.CheckUserAsync(strUserName, strPassword, Nothing)
        End Sub
        
        Public Overloads Sub CheckUserAsync(ByVal strUserName As String, ByVal strPassword As String, ByVal userState As Object)
            If (Me.CheckUserOperationCompleted Is Nothing) Then
                Me.CheckUserOperationCompleted = AddressOf Me.OnCheckUserOperationCompleted
            End If
            ' The Integer result reaches handlers through CheckUserCompleted.
            Me.InvokeAsync("CheckUser", New Object() {strUserName, strPassword}, Me.CheckUserOperationCompleted, userState)
        End Sub
        
        Private Sub OnCheckUserOperationCompleted(ByVal arg As Object)
            If (Not (Me.CheckUserCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CheckUserCompleted(Me, New CheckUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' GetUsers takes only the two credential strings.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://webservice.example/armawebservice/GetUsers", RequestNamespace:="http://webservice.example/armawebservice/", ResponseNamespace:="http://webservice.example/armawebservice/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUsers(ByVal strUserName As String, ByVal strPassword As String) As System.Data.DataTable
            ' The reply is read into a DataTable, which is a separate object on the client.
            Dim results() As Object = Me.Invoke("GetUsers", New Object() {strUserName, strPassword})
            ' The reply is cast to DataTable, and that object is returned to the caller.
            Return CType(results(0),System.Data.DataTable)
        End Function
        
        Public Overloads Sub GetUsersAsync(ByVal strUserName As String, ByVal strPassword As String)
            Me.GetUsersAsync(strUserName, strPassword, Nothing)
        End Sub
        
        Public Overloads Sub GetUsersAsync(ByVal strUserName As String, ByVal strPassword As String, ByVal userState As Object)
            If (Me.GetUsersOperationCompleted Is Nothing) Then
                Me.GetUsersOperationCompleted = AddressOf Me.OnGetUsersOperationCompleted
            End If
            ' The DataTable comes back later in the first slot of the event args' Results.
            Me.InvokeAsync("GetUsers", New Object() {strUserName, strPassword}, Me.GetUsersOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetUsersOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetUsersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetUsersCompleted(Me, New GetUsersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The first two arguments are the caller's credentials. The remaining six describe the
        ''' change, all typed String.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://webservice.example/armawebservice/ModifyUser", RequestNamespace:="http://webservice.example/armawebservice/", ResponseNamespace:="http://webservice.example/armawebservice/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ModifyUser(ByVal strUserName As String, ByVal strPassword As String, ByVal userFunction As String, ByVal userUsername As String, ByVal userPassword As String, ByVal userAdminLevel As String, ByVal userStartDate As String, ByVal userStopDate As String) As String
            ' All eight values, including admin level and dates, travel as text exactly as passed.
            ' No formatting or conversion happens here. The order in the array must match the
            ' signature.
            Dim results() As Object = Me.Invoke("ModifyUser", New Object() {strUserName, strPassword, userFunction, userUsername, userPassword, userAdminLevel, userStartDate, userStopDate})
            ' The server's answer is returned as a String, with no parsing.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub ModifyUserAsync(ByVal strUserName As String, ByVal strPassword As String, ByVal userFunction As String, ByVal userUsername As String, ByVal userPassword As String, ByVal userAdminLevel As String, ByVal userStartDate As String, ByVal userStopDate As String)
            Me.ModifyUserAsync(strUserName, strPassword, userFunction, userUsername, userPassword, userAdminLevel, userStartDate, userStopDate, Nothing)
        End Sub
        
        ''' <summary>
        ''' This overload sends the same eight values in the same order as ModifyUser. userState
        ''' stays on the client.
        ''' </summary>
        Public Overloads Sub ModifyUserAsync(ByVal strUserName As String, ByVal strPassword As String, ByVal userFunction As String, ByVal userUsername As String, ByVal userPassword As String, ByVal userAdminLevel As String, ByVal userStartDate As String, ByVal userStopDate As String, ByVal userState As Object)
            If (Me.ModifyUserOperationCompleted Is Nothing) Then
                Me.ModifyUserOperationCompleted = AddressOf Me.OnModifyUserOperationCompleted
            End If
            Me.InvokeAsync("ModifyUser", New Object() {strUserName, strPassword, userFunction, userUsername, userPassword, userAdminLevel, userStartDate, userStopDate}, Me.ModifyUserOperationCompleted, userState)
        End Sub
        
        Private Sub OnModifyUserOperationCompleted(ByVal arg As Object)
            If (Not (Me.ModifyUserCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ModifyUserCompleted(Me, New ModifyUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' BanGetList returns the whole list as a single String, not as an array like ShowMissions.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://webservice.example/armawebservice/BanGetList", RequestNamespace:="http://webservice.example/armawebservice/", ResponseNamespace:="http://webservice.example/armawebservice/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BanGetList(ByVal strUserName As Object, ByVal strPassword As Object) As String
            Dim results() As Object = Me.Invoke("BanGetList", New Object() {strUserName, strPassword})
            ' The String in results(0) is returned unchanged.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub BanGetListAsync(ByVal strUserName As Object, ByVal strPassword As Object)
            Me.BanGetListAsync(strUserName, strPassword, Nothing)
        End Sub
        
        Public Overloads Sub BanGetListAsync(ByVal strUserName As Object, ByVal strPassword As Object, ByVal userState As Object)
            If (Me.BanGetListOperationCompleted Is Nothing) Then
                Me.BanGetListOperationCompleted = AddressOf Me.OnBanGetListOperationCompleted
            End If
            Me.InvokeAsync("BanGetList", New Object() {strUserName, strPassword}, Me.BanGetListOperationCompleted, userState)
        End Sub
        
        Private Sub OnBanGetListOperationCompleted(ByVal arg As Object)
            If (Not (Me.BanGetListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent BanGetListCompleted(Me, New BanGetListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' UserName travels as its own element after the two credential values. Because all three
        ''' are Object, swapping UserName with strUserName in the array would still compile.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://webservice.example/armawebservice/BanAddUser", RequestNamespace:="http://webservice.example/armawebservice/", ResponseNamespace:="http://webservice.example/armawebservice/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BanAddUser(ByVal strUserName As Object, ByVal strPassword As Object, ByVal UserName As Object) As String
            ' The order in the array is strUserName, strPassword, UserName, matching the
            ' signature.
            Dim results() As Object = Me.Invoke("BanAddUser", New Object() {strUserName, strPassword, UserName})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub BanAddUserAsync(ByVal strUserName As Object, ByVal strPassword As Object, ByVal UserName As Object)
            Me.BanAddUserAsync(strUserName, strPassword, UserName, Nothing)
        End Sub
        
        Public Overloads Sub BanAddUserAsync(ByVal strUserName As Object, ByVal strPassword As Object, ByVal UserName As Object, ByVal userState As Object)
            If (Me.BanAddUserOperationCompleted Is Nothing) Then
                Me.BanAddUserOperationCompleted = AddressOf Me.OnBanAddUserOperationCompleted
            End If
            Me.InvokeAsync("BanAddUser", New Object() {strUserName, strPassword, UserName}, Me.BanAddUserOperationCompleted, userState)
        End Sub
        
        Private Sub OnBanAddUserOperationCompleted(ByVal arg As Object)
            If (Not (Me.BanAddUserCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent BanAddUserCompleted(Me, New BanAddUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same three Object parameters as BanAddUser, under a different operation name and
        ''' SOAPAction.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://webservice.example/armawebservice/BanRemoveUser", RequestNamespace:="http://webservice.example/armawebservice/", ResponseNamespace:="http://webservice.example/armawebservice/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BanRemoveUser(ByVal strUserName As Object, ByVal strPassword As Object, ByVal UserName As Object) As String
            ' UserName goes third, after the credentials, exactly as in BanAddUser.
            Dim results() As Object = Me.Invoke("BanRemoveUser", New Object() {strUserName, strPassword, UserName})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub BanRemoveUserAsync(ByVal strUserName As Object, ByVal strPassword As Object, ByVal UserName As Object)
            Me.BanRemoveUserAsync(strUserName, strPassword, UserName, Nothing)
        End Sub
        
        Public Overloads Sub BanRemoveUserAsync(ByVal strUserName As Object, ByVal strPassword As Object, ByVal UserName As Object, ByVal userState As Object)
            If (Me.BanRemoveUserOperationCompleted Is Nothing) Then
                Me.BanRemoveUserOperationCompleted = AddressOf Me.OnBanRemoveUserOperationCompleted
            End If
            Me.InvokeAsync("BanRemoveUser", New Object() {strUserName, strPassword, UserName}, Me.BanRemoveUserOperationCompleted, userState)
        End Sub
        
        Private Sub OnBanRemoveUserOperationCompleted(ByVal arg As Object)
            If (Not (Me.BanRemoveUserCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent BanRemoveUserCompleted(Me, New BanRemoveUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' MurmurString is a third Object value sent after the credentials. Its content is passed
        ''' through untouched.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://webservice.example/armawebservice/MurmurFunction", RequestNamespace:="http://webservice.example/armawebservice/", ResponseNamespace:="http://webservice.example/armawebservice/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function MurmurFunction(ByVal strUserName As Object, ByVal strPassword As Object, ByVal MurmurString As Object) As String
            ' The three values go in signature order, and the server's String reply is in
            ' results(0).
            Dim results() As Object = Me.Invoke("MurmurFunction", New Object() {strUserName, strPassword, MurmurString})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub MurmurFunctionAsync(ByVal strUserName As Object, ByVal strPassword As Object, ByVal MurmurString As Object)
            Me.MurmurFunctionAsync(strUserName, strPassword, MurmurString, Nothing)
        End Sub
        
        Public Overloads Sub MurmurFunctionAsync(ByVal strUserName As Object, ByVal strPassword As Object, ByVal MurmurString As Object, ByVal userState As Object)
            If (Me.MurmurFunctionOperationCompleted Is Nothing) Then
                Me.MurmurFunctionOperationCompleted = AddressOf Me.OnMurmurFunctionOperationCompleted
            End If
            ' Returns at once. The reply reaches handlers through MurmurFunctionCompleted.
            Me.InvokeAsync("MurmurFunction", New Object() {strUserName, strPassword, MurmurString}, Me.MurmurFunctionOperationCompleted, userState)
        End Sub
        
        Private Sub OnMurmurFunctionOperationCompleted(ByVal arg As Object)
            If (Not (Me.MurmurFunctionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Last completion handler. Like the others, it passes Error and Cancelled through
                ' without acting on them.
                RaiseEvent MurmurFunctionCompleted(Me, New MurmurFunctionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Cancels the pending Async call that was started with this same userState object. Its
        ''' completion event still fires, with Cancelled set.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' This forwards directly to the base class. Shadows only changes which declaration a
            ' caller sees, so a call through a base-class reference reaches the same cancellation.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Decides whether url points at this machine on a non-privileged port. The constructor and
        ''' the Url setter use the result to tie default credentials to local test endpoints.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing or the empty string counts as not local, so an unset URL never triggers the
            ' credential handling.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                ' An unset address counts as not local, so neither the constructor nor the Url
                ' setter applies the localhost rule to it.
                Return false
            End If
            ' A string that is not an absolute URI makes this constructor throw
            ' UriFormatException. That exception leaves the calling property setter or
            ' constructor.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Both tests must pass. The port comes from the URI, or from the scheme default when
            ' none is written, so an http URL on localhost with no port gets 80 and is not local,
            ' while one on port 8080 is. The host is compared as text ignoring case, so LOCALHOST
            ' matches but a numeric loopback address does not.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                ' True is the only result that lets the constructor turn default credentials on
                ' automatically.
                Return true
            End If
            ' Any other host, or a port below 1024, reaches this line, and the URL is then treated
            ' as remote.
            Return false
        End Function
    End Class
    
End Namespace
