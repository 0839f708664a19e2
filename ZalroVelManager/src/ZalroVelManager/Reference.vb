' Gives the program a client for a remote SOAP web service. Through it the program can read and
' save settings as DataSets, list, upload and delete missions, start, stop and query a server,
' manage users and a ban list, and call MurmurFunction. Each remote operation comes in three
' forms. The blocking method calls Invoke and casts the result. Two async overloads call
' InvokeAsync with a completion delegate that is created once and then cached. A private
' completion handler turns the raw InvokeCompletedEventArgs into a typed event. The Url and
' UseDefaultCredentials properties share one flag, so that default Windows credentials switched on
' for a localhost endpoint are turned off again if the address later moves to another host.
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ZalroVelManager
    
    ''' <summary>
    ''' Client proxy whose base class does the SOAP work: serialising arguments, posting the request
    ''' and deserialising the reply. The binding attribute ties the class to the service binding it
    ''' talks to. Every public operation passes its arguments to the base class in declaration order
    ''' as an Object array. The string given to Invoke or InvokeAsync must match the method's SOAP
    ''' name, or the base class cannot find the metadata for the call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.4016"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="ZalrovelWebServiceSoap", [Namespace]:="http://www.servertools.example/armawebservice/")>  _
    Public Class ZalrovelWebService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Completion delegates, one per operation. Each starts as Nothing and is set the first
        ''' time that operation's async overload runs, so later async calls reuse the same delegate
        ''' instead of creating a new one.
        ''' </summary>
        Private VersionVerifyOperationCompleted As System.Threading.SendOrPostCallback
        
        Private SaveSettingsXMLOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetSettingsXMLOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ShowMissionsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private StartServerOperationCompleted As System.Threading.SendOrPostCallback
        
        Private StopServerOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ServerStatusOperationCompleted As System.Threading.SendOrPostCallback
        
        Private DeleteMissionOperationCompleted As System.Threading.SendOrPostCallback
        
        Private UploadFileOperationCompleted As System.Threading.SendOrPostCallback
        
        Private CheckUserOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetUsersOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ModifyUserOperationCompleted As System.Threading.SendOrPostCallback
        
        Private BanGetListOperationCompleted As System.Threading.SendOrPostCallback
        
        Private BanAddUserOperationCompleted As System.Threading.SendOrPostCallback
        
        Private BanRemoveUserOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The last of the cached delegates. A new operation needs its own field here, set up the
        ''' same way inside its async overload.
        ''' </summary>
        Private MurmurFunctionOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once the caller has chosen the credential mode, or when the constructor found a
        ''' non-local URL. It stays False only while the default credentials were switched on by the
        ''' constructor for a local endpoint. While it is False, the Url setter may turn those
        ''' credentials off again.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' Takes the endpoint from application settings. For a localhost endpoint on port 1024 or
        ''' above, it sends the current Windows identity but marks that choice as not explicit, so
        ''' moving Url elsewhere can undo it. For any other endpoint it marks the (unchanged)
        ''' credential setting as explicit, so the Url setter never touches it.
        ''' </summary>
        Public Sub New()
            MyBase.New
            ' Assigning through Me.Url runs the shadowing setter below while the flag still holds
            ' its default False. A malformed or relative address in settings makes the Uri parse
            ' inside IsLocalFileSystemWebService throw, and the constructor fails.
            Me.Url = My.MySettings.Default.ZalroVel_Manager_ZalroVelManager_ZalrovelWebService
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' Goes through the shadowing property, which sets the flag to True as a side
                ' effect. The next line therefore has to put it back to False to record that no
                ' caller asked for this.
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' Non-local endpoint: the base credential setting is left as is and treated as
                ' explicit from now on.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Hides the base Url so that changing the address can reverse the constructor's automatic
        ''' choice of default credentials. Callers holding the object through a base-class reference
        ''' reach the base property directly and skip this logic.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' All three must hold: the current address is local, default credentials were not
                ' set by a caller, and the new address is not local. For example, after
                ' construction with host localhost on port 8080 (credentials on, flag False),
                ' setting a URL for another host turns credentials off. Setting it first through
                ' UseDefaultCredentials would keep them on.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes the base property directly, so the flag stays False and a later move
                    ' back to localhost does not switch default credentials back on by itself.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The address is replaced only after the check, because the check has to read the
                ' old value from MyBase.Url.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Hides the base property so that any assignment, True or False, counts as the caller's
        ''' decision. After that the Url setter leaves the credentials alone whatever addresses
        ''' follow.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Typed completion events, one per async operation. Each is raised only from its matching
        ''' private handler, and only if at least one subscriber is attached when the call finishes.
        ''' </summary>
        Public Event VersionVerifyCompleted As VersionVerifyCompletedEventHandler
        
        Public Event SaveSettingsXMLCompleted As SaveSettingsXMLCompletedEventHandler
        
        Public Event GetSettingsXMLCompleted As GetSettingsXMLCompletedEventHandler
        
        Public Event ShowMissionsCompleted As ShowMissionsCompletedEventHandler
        
        Public Event StartServerCompleted As StartServerCompletedEventHandler
        
        Public Event StopServerCompleted As StopServerCompletedEventHandler
        
        Public Event ServerStatusCompleted As ServerStatusCompletedEventHandler
        
        Public Event DeleteMissionCompleted As DeleteMissionCompletedEventHandler
        
        Public Event UploadFileCompleted As UploadFileCompletedEventHandler
        
        Public Event CheckUserCompleted As CheckUserCompletedEventHandler
        
        Public Event GetUsersCompleted As GetUsersCompletedEventHandler
        
        Public Event ModifyUserCompleted As ModifyUserCompletedEventHandler
        
        Public Event BanGetListCompleted As BanGetListCompletedEventHandler
        
        Public Event BanAddUserCompleted As BanAddUserCompletedEventHandler
        
        Public Event BanRemoveUserCompleted As BanRemoveUserCompletedEventHandler
        
        ''' <summary>
        ''' Subscribe before starting the async call. A result that arrives while no handler is
        ''' attached is dropped without a trace.
        ''' </summary>
        Public Event MurmurFunctionCompleted As MurmurFunctionCompletedEventHandler
        
        ''' <summary>
        ''' The attribute gives the SOAP action, the request and response namespaces, literal
        ''' encoding and wrapped parameters. Together these decide the shape of the XML message sent
        ''' for this method. Changing them makes the request no longer match what the service
        ''' expects.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.servertools.example/armawebservice/VersionVerify", RequestNamespace:="http://www.servertools.example/armawebservice/", ResponseNamespace:="http://www.servertools.example/armawebservice/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function VersionVerify() As String
            ' New Object(-1) {} is an empty array: the operation has no parameters, but Invoke
            ' still needs an array. Faults returned by the service and transport errors come out
            ' of Invoke as exceptions, not as a return value.
            Dim results() As Object = Me.Invoke("VersionVerify", New Object(-1) {})
            ' results(0) always holds the return value. Out or ByRef parameters, where there are
            ' any, follow at index 1 and up.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Convenience overload with no caller state. Completions from calls started this way
        ''' cannot be told apart by UserState.
        ''' </summary>
        Public Overloads Sub VersionVerifyAsync()
            Me.VersionVerifyAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' userState is returned unchanged in the completion event args and is the key CancelAsync
        ''' uses to find this call. Give each outstanding call a distinct object if calls can
        ''' overlap.
        ''' </summary>
        Public Overloads Sub VersionVerifyAsync(ByVal userState As Object)
            If (Me.VersionVerifyOperationCompleted Is Nothing) Then
                Me.VersionVerifyOperationCompleted = AddressOf Me.OnVersionVerifyOperationCompleted
            End If
            ' Returns at once. The base class calls the cached delegate when the reply arrives,
            ' posting through the synchronization context captured when the call started, so in a
            ' Windows Forms app the handler runs on the UI thread.
            Me.InvokeAsync("VersionVerify", New Object(-1) {}, Me.VersionVerifyOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the base class's InvokeCompletedEventArgs as a plain Object and repackages its
        ''' results, error, cancel flag and user state into the typed args for this operation.
        ''' </summary>
        Private Sub OnVersionVerifyOperationCompleted(ByVal arg As Object)
            ' VersionVerifyCompletedEvent is the hidden delegate field VB creates for the event.
            ' Testing it for Nothing skips building the args when nobody is listening.
            If (Not (Me.VersionVerifyCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent VersionVerifyCompleted(Me, New VersionVerifyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends the user name and password with a whole DataSet, which the serializer writes out
        ''' as XML. The service's Boolean reply is returned as is.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.servertools.example/armawebservice/SaveSettingsXML", RequestNamespace:="http://www.servertools.example/armawebservice/", ResponseNamespace:="http://www.servertools.example/armawebservice/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SaveSettingsXML(ByVal strUserName As String, ByVal strPassword As String, ByVal SettingsXML As System.Data.DataSet) As Boolean
            ' The array order has to follow the parameter order in the signature. Swapping
            ' elements sends values under the wrong SOAP element names.
            Dim results() As Object = Me.Invoke("SaveSettingsXML", New Object() {strUserName, strPassword, SettingsXML})
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Starts SaveSettingsXML without caller state. The DataSet is serialized when the request
        ''' is sent, so changing it while the call is running can change what is transmitted.
        ''' </summary>
        Public Overloads Sub SaveSettingsXMLAsync(ByVal strUserName As String, ByVal strPassword As String, ByVal SettingsXML As System.Data.DataSet)
            Me.SaveSettingsXMLAsync(strUserName, strPassword, SettingsXML, Nothing)
        End Sub
        
        Public Overloads Sub SaveSettingsXMLAsync(ByVal strUserName As String, ByVal strPassword As String, ByVal SettingsXML As System.Data.DataSet, ByVal userState As Object)
            If (Me.SaveSettingsXMLOperationCompleted Is Nothing) Then
                Me.SaveSettingsXMLOperationCompleted = AddressOf Me.OnSaveSettingsXMLOperationCompleted
            End If
            Me.InvokeAsync("SaveSettingsXML", New Object() {strUserName, strPassword, SettingsXML}, Me.SaveSettingsXMLOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The Boolean result reaches subscribers only through the Results array in the new args.
        ''' If the call failed, the Error passed along is what the caller must check.
        ''' </summary>
        Private Sub OnSaveSettingsXMLOperationCompleted(ByVal arg As Object)
            If (Not (Me.SaveSettingsXMLCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SaveSettingsXMLCompleted(Me, New SaveSettingsXMLCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns the settings DataSet that the service serialized, rebuilt on the client from the
        ''' reply XML.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.servertools.example/armawebservice/GetSettingsXML", RequestNamespace:="http://www.servertools.example/armawebservice/", ResponseNamespace:="http://www.servertools.example/armawebservice/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetSettingsXML(ByVal strUserName As String, ByVal strPassword As String) As System.Data.DataSet
            Dim results() As Object = Me.Invoke("GetSettingsXML", New Object() {strUserName, strPassword})
            ' The cast fails with an exception if results(0) is not a DataSet. Nothing passes
            ' through the cast unchanged.
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        Public Overloads Sub GetSettingsXMLAsync(ByVal strUserName As String, ByVal strPassword As String)
            Me.GetSettingsXMLAsync(strUserName, strPassword, Nothing)
        End Sub
        
        ''' <summary>
        ''' The same lazy delegate pattern as every other operation. The cached delegate is tied to
        ''' this instance, so completion always comes back to this proxy's event.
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
                RaiseEvent GetSettingsXMLCompleted(Me, New GetSettingsXMLCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns the mission names the service reports, as a String array that may be Nothing or
        ''' empty depending on the reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.servertools.example/armawebservice/ShowMissions", RequestNamespace:="http://www.servertools.example/armawebservice/", ResponseNamespace:="http://www.servertools.example/armawebservice/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ShowMissions(ByVal strUserName As String, ByVal strPassword As String) As String()
            Dim results() As Object = Me.Invoke("ShowMissions", New Object() {strUserName, strPassword})
            Return CType(results(0),String())
        End Function
        
        Public Overloads Sub ShowMissionsAsync(ByVal strUserName As String, ByVal strPassword As String)
            Me.ShowMissionsAsync(strUserName, strPassword, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts ShowMissions in the background. The string array reaches callers only through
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
        ''' Both credentials are typed Object here, unlike most other operations, so the serializer
        ''' writes whatever runtime type the caller passes. Pass Strings to send the same values the
        ''' String-typed operations send.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.servertools.example/armawebservice/StartServer", RequestNamespace:="http://www.servertools.example/armawebservice/", ResponseNamespace:="http://www.servertools.example/armawebservice/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function StartServer(ByVal strUserName As Object, ByVal strPassword As Object) As String
            Dim results() As Object = Me.Invoke("StartServer", New Object() {strUserName, strPassword})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as userState. The Object-typed parameters are passed on untouched.
        ''' </summary>
        Public Overloads Sub StartServerAsync(ByVal strUserName As Object, ByVal strPassword As Object)
            Me.StartServerAsync(strUserName, strPassword, Nothing)
        End Sub
        
        Public Overloads Sub StartServerAsync(ByVal strUserName As Object, ByVal strPassword As Object, ByVal userState As Object)
            If (Me.StartServerOperationCompleted Is Nothing) Then
                Me.StartServerOperationCompleted = AddressOf Me.OnStartServerOperationCompleted
            End If
            Me.InvokeAsync("StartServer", New Object() {strUserName, strPassword}, Me.StartServerOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises StartServerCompleted with the String the service returned, or with the error or
        ''' cancellation the base class reported.
        ''' </summary>
        Private Sub OnStartServerOperationCompleted(ByVal arg As Object)
            If (Not (Me.StartServerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent StartServerCompleted(Me, New StartServerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes Object-typed credentials like StartServer but returns the service's Boolean.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.servertools.example/armawebservice/StopServer", RequestNamespace:="http://www.servertools.example/armawebservice/", ResponseNamespace:="http://www.servertools.example/armawebservice/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function StopServer(ByVal strUserName As Object, ByVal strPassword As Object) As Boolean
            Dim results() As Object = Me.Invoke("StopServer", New Object() {strUserName, strPassword})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub StopServerAsync(ByVal strUserName As Object, ByVal strPassword As Object)
            Me.StopServerAsync(strUserName, strPassword, Nothing)
        End Sub
        
        ''' <summary>
        ''' Any number of StopServer calls can be started. Each completes separately and raises
        ''' StopServerCompleted with its own userState.
        ''' </summary>
        Public Overloads Sub StopServerAsync(ByVal strUserName As Object, ByVal strPassword As Object, ByVal userState As Object)
            If (Me.StopServerOperationCompleted Is Nothing) Then
                Me.StopServerOperationCompleted = AddressOf Me.OnStopServerOperationCompleted
            End If
            Me.InvokeAsync("StopServer", New Object() {strUserName, strPassword}, Me.StopServerOperationCompleted, userState)
        End Sub
        
        Private Sub OnStopServerOperationCompleted(ByVal arg As Object)
            If (Not (Me.StopServerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent StopServerCompleted(Me, New StopServerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns the status lines the service produces, as a String array.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.servertools.example/armawebservice/ServerStatus", RequestNamespace:="http://www.servertools.example/armawebservice/", ResponseNamespace:="http://www.servertools.example/armawebservice/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ServerStatus(ByVal strUserName As Object, ByVal strPassword As Object) As String()
            Dim results() As Object = Me.Invoke("ServerStatus", New Object() {strUserName, strPassword})
            Return CType(results(0),String())
        End Function
        
        Public Overloads Sub ServerStatusAsync(ByVal strUserName As Object, ByVal strPassword As Object)
            Me.ServerStatusAsync(strUserName, strPassword, Nothing)
        End Sub
        
        ''' <summary>
        ''' Queues ServerStatus. Until the completion event arrives, the caller has no status data.
        ''' </summary>
        Public Overloads Sub ServerStatusAsync(ByVal strUserName As Object, ByVal strPassword As Object, ByVal userState As Object)
            If (Me.ServerStatusOperationCompleted Is Nothing) Then
                Me.ServerStatusOperationCompleted = AddressOf Me.OnServerStatusOperationCompleted
            End If
            Me.InvokeAsync("ServerStatus", New Object() {strUserName, strPassword}, Me.ServerStatusOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Copies the base completion fields into ServerStatusCompletedEventArgs. The String array
        ''' sits in the Results array at index 0.
        ''' </summary>
        Private Sub OnServerStatusOperationCompleted(ByVal arg As Object)
            If (Not (Me.ServerStatusCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ServerStatusCompleted(Me, New ServerStatusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends the credentials and a mission name. True or False comes straight from the service.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.servertools.example/armawebservice/DeleteMission", RequestNamespace:="http://www.servertools.example/armawebservice/", ResponseNamespace:="http://www.servertools.example/armawebservice/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function DeleteMission(ByVal strUserName As String, ByVal strPassword As String, ByVal MissionName As String) As Boolean
            Dim results() As Object = Me.Invoke("DeleteMission", New Object() {strUserName, strPassword, MissionName})
            Return CType(results(0),Boolean)
        End Function
        
        Public Overloads Sub DeleteMissionAsync(ByVal strUserName As String, ByVal strPassword As String, ByVal MissionName As String)
            Me.DeleteMissionAsync(strUserName, strPassword, MissionName, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts DeleteMission asynchronously. MissionName goes third in the argument array,
        ''' matching the blocking method.
        ''' </summary>
        Public Overloads Sub DeleteMissionAsync(ByVal strUserName As String, ByVal strPassword As String, ByVal MissionName As String, ByVal userState As Object)
            If (Me.DeleteMissionOperationCompleted Is Nothing) Then
                Me.DeleteMissionOperationCompleted = AddressOf Me.OnDeleteMissionOperationCompleted
            End If
            Me.InvokeAsync("DeleteMission", New Object() {strUserName, strPassword, MissionName}, Me.DeleteMissionOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Nothing happens when no handler is attached, so an error from a deletion started this
        ''' way goes unseen unless someone subscribes.
        ''' </summary>
        Private Sub OnDeleteMissionOperationCompleted(ByVal arg As Object)
            If (Not (Me.DeleteMissionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent DeleteMissionCompleted(Me, New DeleteMissionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Uploads file bytes, which the XmlElement attribute sends as base64 text. strReturn is
        ''' ByRef, so the service can send back a second string as well as the return value. Its
        ''' current value is also sent in the request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.servertools.example/armawebservice/UploadFile", RequestNamespace:="http://www.servertools.example/armawebservice/", ResponseNamespace:="http://www.servertools.example/armawebservice/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function UploadFile(ByVal strUserName As String, ByVal strPassword As String, ByVal strFileName As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal objFile() As Byte, ByRef strReturn As String) As String
            Dim results() As Object = Me.Invoke("UploadFile", New Object() {strUserName, strPassword, strFileName, objFile, strReturn})
            ' Reads the returned ByRef value from results(1) before returning results(0). If this
            ' index or the parameter order changes, the two strings are mixed up.
            strReturn = CType(results(1),String)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Here strReturn is ByVal, so the caller's variable is never updated. The service's second
        ''' string can only be read from the completion event's results.
        ''' </summary>
        Public Overloads Sub UploadFileAsync(ByVal strUserName As String, ByVal strPassword As String, ByVal strFileName As String, ByVal objFile() As Byte, ByVal strReturn As String)
            Me.UploadFileAsync(strUserName, strPassword, strFileName, objFile, strReturn, Nothing)
        End Sub
        
        Public Overloads Sub UploadFileAsync(ByVal strUserName As String, ByVal strPassword As String, ByVal strFileName As String, ByVal objFile() As Byte, ByVal strReturn As String, ByVal userState As Object)
            If (Me.UploadFileOperationCompleted Is Nothing) Then
                Me.UploadFileOperationCompleted = AddressOf Me.OnUploadFileOperationCompleted
            End If
            ' The byte array is handed to the base class by reference and encoded when the request
            ' is sent.
            Me.InvokeAsync("UploadFile", New Object() {strUserName, strPassword, strFileName, objFile, strReturn}, Me.UploadFileOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Passes the whole Results array along, so the typed args carry both the return string and
        ''' the returned strReturn value.
        ''' </summary>
        Private Sub OnUploadFileOperationCompleted(ByVal arg As Object)
            If (Not (Me.UploadFileCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent UploadFileCompleted(Me, New UploadFileCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns an Integer result for the given user name and password. What each value means is
        ''' set by the service.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.servertools.example/armawebservice/CheckUser", RequestNamespace:="http://www.servertools.example/armawebservice/", ResponseNamespace:="http://www.servertools.example/armawebservice/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CheckUser(ByVal strUserName As String, ByVal strPassword As String) As Integer
            Dim results() As Object = Me.Invoke("CheckUser", New Object() {strUserName, strPassword})
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub CheckUserAsync(ByVal strUserName As String, ByVal strPassword As String)
            Me.CheckUserAsync(strUserName, strPassword, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts CheckUser. The Integer comes back boxed in the completion event's Results array.
        ''' </summary>
        Public Overloads Sub CheckUserAsync(ByVal strUserName As String, ByVal strPassword As String, ByVal userState As Object)
            If (Me.CheckUserOperationCompleted Is Nothing) Then
                Me.CheckUserOperationCompleted = AddressOf Me.OnCheckUserOperationCompleted
            End If
            Me.InvokeAsync("CheckUser", New Object() {strUserName, strPassword}, Me.CheckUserOperationCompleted, userState)
        End Sub
        
        Private Sub OnCheckUserOperationCompleted(ByVal arg As Object)
            If (Not (Me.CheckUserCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CheckUserCompleted(Me, New CheckUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns a DataTable that the service serialized. A DataTable travels with its schema, so
        ''' column names and types come from the reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.servertools.example/armawebservice/GetUsers", RequestNamespace:="http://www.servertools.example/armawebservice/", ResponseNamespace:="http://www.servertools.example/armawebservice/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetUsers(ByVal strUserName As String, ByVal strPassword As String) As System.Data.DataTable
            Dim results() As Object = Me.Invoke("GetUsers", New Object() {strUserName, strPassword})
            Return CType(results(0),System.Data.DataTable)
        End Function
        
        Public Overloads Sub GetUsersAsync(ByVal strUserName As String, ByVal strPassword As String)
            Me.GetUsersAsync(strUserName, strPassword, Nothing)
        End Sub
        
        ''' <summary>
        ''' Queues GetUsers. The DataTable reaches subscribers only through GetUsersCompleted.
        ''' </summary>
        Public Overloads Sub GetUsersAsync(ByVal strUserName As String, ByVal strPassword As String, ByVal userState As Object)
            If (Me.GetUsersOperationCompleted Is Nothing) Then
                Me.GetUsersOperationCompleted = AddressOf Me.OnGetUsersOperationCompleted
            End If
            Me.InvokeAsync("GetUsers", New Object() {strUserName, strPassword}, Me.GetUsersOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetUsersOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetUsersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetUsersCompleted(Me, New GetUsersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends the caller's credentials plus seven strings describing a user change, dates
        ''' included, passed as plain strings with no client-side formatting or checks.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.servertools.example/armawebservice/ModifyUser", RequestNamespace:="http://www.servertools.example/armawebservice/", ResponseNamespace:="http://www.servertools.example/armawebservice/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ModifyUser(ByVal strUserName As String, ByVal strPassword As String, ByVal userFunction As String, ByVal userUsername As String, ByVal userPassword As String, ByVal userAdminLevel As String, ByVal userStartDate As String, ByVal userStopDate As String) As String
            ' Eight arguments in the fixed order of the signature. Putting userStartDate and
            ' userStopDate in the wrong order would send each under the other's element name
            ' without any error.
            Dim results() As Object = Me.Invoke("ModifyUser", New Object() {strUserName, strPassword, userFunction, userUsername, userPassword, userAdminLevel, userStartDate, userStopDate})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub ModifyUserAsync(ByVal strUserName As String, ByVal strPassword As String, ByVal userFunction As String, ByVal userUsername As String, ByVal userPassword As String, ByVal userAdminLevel As String, ByVal userStartDate As String, ByVal userStopDate As String)
            Me.ModifyUserAsync(strUserName, strPassword, userFunction, userUsername, userPassword, userAdminLevel, userStartDate, userStopDate, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async form of ModifyUser. The nine parameters include userState, which is kept for the
        ''' completion event and not sent.
        ''' </summary>
        Public Overloads Sub ModifyUserAsync(ByVal strUserName As String, ByVal strPassword As String, ByVal userFunction As String, ByVal userUsername As String, ByVal userPassword As String, ByVal userAdminLevel As String, ByVal userStartDate As String, ByVal userStopDate As String, ByVal userState As Object)
            If (Me.ModifyUserOperationCompleted Is Nothing) Then
                Me.ModifyUserOperationCompleted = AddressOf Me.OnModifyUserOperationCompleted
            End If
            Me.InvokeAsync("ModifyUser", New Object() {strUserName, strPassword, userFunction, userUsername, userPassword, userAdminLevel, userStartDate, userStopDate}, Me.ModifyUserOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises ModifyUserCompleted with the service's string reply or with the error from the
        ''' call.
        ''' </summary>
        Private Sub OnModifyUserOperationCompleted(ByVal arg As Object)
            If (Not (Me.ModifyUserCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ModifyUserCompleted(Me, New ModifyUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Object-typed credentials again. The ban list comes back as a single String, not as an
        ''' array.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.servertools.example/armawebservice/BanGetList", RequestNamespace:="http://www.servertools.example/armawebservice/", ResponseNamespace:="http://www.servertools.example/armawebservice/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BanGetList(ByVal strUserName As Object, ByVal strPassword As Object) As String
            Dim results() As Object = Me.Invoke("BanGetList", New Object() {strUserName, strPassword})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub BanGetListAsync(ByVal strUserName As Object, ByVal strPassword As Object)
            Me.BanGetListAsync(strUserName, strPassword, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts BanGetList. The delegate is created on the first async call only.
        ''' </summary>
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
        ''' Sends the credentials and the target UserName, all as Object, and returns the service's
        ''' String reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.servertools.example/armawebservice/BanAddUser", RequestNamespace:="http://www.servertools.example/armawebservice/", ResponseNamespace:="http://www.servertools.example/armawebservice/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BanAddUser(ByVal strUserName As Object, ByVal strPassword As Object, ByVal UserName As Object) As String
            Dim results() As Object = Me.Invoke("BanAddUser", New Object() {strUserName, strPassword, UserName})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub BanAddUserAsync(ByVal strUserName As Object, ByVal strPassword As Object, ByVal UserName As Object)
            Me.BanAddUserAsync(strUserName, strPassword, UserName, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async form of BanAddUser. The three values keep the same order as in the blocking
        ''' method.
        ''' </summary>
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
        ''' Mirrors BanAddUser with the same parameter shape but a different SOAP action, so the
        ''' only thing that tells the two calls apart is the method name passed to Invoke.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.servertools.example/armawebservice/BanRemoveUser", RequestNamespace:="http://www.servertools.example/armawebservice/", ResponseNamespace:="http://www.servertools.example/armawebservice/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function BanRemoveUser(ByVal strUserName As Object, ByVal strPassword As Object, ByVal UserName As Object) As String
            Dim results() As Object = Me.Invoke("BanRemoveUser", New Object() {strUserName, strPassword, UserName})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub BanRemoveUserAsync(ByVal strUserName As Object, ByVal strPassword As Object, ByVal UserName As Object)
            Me.BanRemoveUserAsync(strUserName, strPassword, UserName, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts BanRemoveUser. Overlapping add and remove calls can complete in any order, so use
        ''' userState to match each reply to its request.
        ''' </summary>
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
        ''' Sends the credentials and MurmurString, all typed Object, and returns the service's
        ''' String reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://www.servertools.example/armawebservice/MurmurFunction", RequestNamespace:="http://www.servertools.example/armawebservice/", ResponseNamespace:="http://www.servertools.example/armawebservice/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function MurmurFunction(ByVal strUserName As Object, ByVal strPassword As Object, ByVal MurmurString As Object) As String
            Dim results() As Object = Me.Invoke("MurmurFunction", New Object() {strUserName, strPassword, MurmurString})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub MurmurFunctionAsync(ByVal strUserName As Object, ByVal strPassword As Object, ByVal MurmurString As Object)
            Me.MurmurFunctionAsync(strUserName, strPassword, MurmurString, Nothing)
        End Sub
        
        ''' <summary>
        ''' Async form of MurmurFunction. It uses the last of the cached completion delegates.
        ''' </summary>
        Public Overloads Sub MurmurFunctionAsync(ByVal strUserName As Object, ByVal strPassword As Object, ByVal MurmurString As Object, ByVal userState As Object)
            If (Me.MurmurFunctionOperationCompleted Is Nothing) Then
                Me.MurmurFunctionOperationCompleted = AddressOf Me.OnMurmurFunctionOperationCompleted
            End If
            Me.InvokeAsync("MurmurFunction", New Object() {strUserName, strPassword, MurmurString}, Me.MurmurFunctionOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises MurmurFunctionCompleted only when a subscriber exists, the same as every other
        ''' handler.
        ''' </summary>
        Private Sub OnMurmurFunctionOperationCompleted(ByVal arg As Object)
            If (Not (Me.MurmurFunctionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent MurmurFunctionCompleted(Me, New MurmurFunctionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Passes cancellation to the base class, which looks up the pending async call started
        ''' with this same userState object.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Despite its name, checks only whether the URL points at host localhost, compared
        ''' ignoring case, on port 1024 or above. For example, localhost on port 8080 gives True.
        ''' Localhost with no port over http gives 80 and so False, and any other host name gives
        ''' False. The constructor and the Url setter both depend on this result.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing is rejected before the Uri constructor runs, so a missing address counts as
            ' non-local instead of throwing.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A relative or malformed string makes the Uri constructor throw UriFormatException,
            ' which comes out of the constructor or the Url setter.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Uri.Port gives the scheme's default when no port is written, so a bare http
            ' localhost address yields 80 and fails the port test. A loopback IP address fails the
            ' host test, because only the literal name localhost matches.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
End Namespace
