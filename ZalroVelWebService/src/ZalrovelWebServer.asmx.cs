/*
 * Runs an ASMX SOAP service that controls a game server process and a second "TS" process on the
 * host. Most calls first pass through VerifyUser, which holds UsersFileLock while it decrypts
 * Users.xml, reads it and re-encrypts it, then returns a number that each web method compares with
 * its own threshold. StartServer fills a template with values from ServerSettings2.xml, which
 * SaveSettingsXML writes, saves the result as the config file and launches the executable. The
 * stop and status methods find these processes by name. Other methods manage mission files,
 * ban.txt and the user table. LogGeneral and LogFailure append one line per event to
 * ManagerLog.txt, decrypting the username they receive.
 */
using System;
using System.ComponentModel;
using System.Data;
using System.Diagnostics;
using System.IO;
using System.Runtime.InteropServices;
using System.Text;
using System.Web;
using System.Web.Services;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;


namespace ZalroVel_Web_Service
{
    /// <summary>
    /// VerifyUser's result decides access. StartServer and StartTSServer need more than 1, most
    /// management calls need more than 2, and GetUsers and ModifyUser need more than 3. The status
    /// calls and CheckUser accept anything above -2. Among the negative codes, -1 means the
    /// first-user credentials were given while Users.xml does not exist, -2 means no row matched,
    /// and -3 means an exception was caught.
    /// </summary>
    [WebService(Namespace = "http://webservice.example/armawebservice/")]
    [WebServiceBinding(ConformsTo = WsiProfiles.BasicProfile1_1)]
    [ToolboxItem(false)]
    public class ZalrovelWebService : WebService
    {
        /// <summary>
        /// Decoded from base64 app settings in the constructor; they are used only to build des.
        /// </summary>
        private readonly byte[] key, iv;
        /// <summary>
        /// Sent back unchanged by VersionVerify so a client can compare it with its own version.
        /// </summary>
        private string Version = "1.3.6.0";

        /// <summary>
        /// Every incoming encrypted username, password and user field, and the whole text of
        /// Users.xml, goes through this object's Encrypt and Decrypt.
        /// </summary>
        private TripleDES des;
        /// <summary>
        /// These initializers run when the service object is constructed. Calling ToString on a
        /// missing setting (null) throws there, so every listed key must be present in the app
        /// settings.
        /// </summary>
        private string strMissionDirectory = System.Configuration.ConfigurationSettings.AppSettings["FileSaveToLocation"].ToString();
        private string strMainDirectory = System.Configuration.ConfigurationSettings.AppSettings["ZalrovelLocation"].ToString();
        private string strTemplateFile = System.Configuration.ConfigurationSettings.AppSettings["TemplateName"].ToString();
        private string strConfigFile = System.Configuration.ConfigurationSettings.AppSettings["ConfigName"].ToString();
        private string strProfileLocation = System.Configuration.ConfigurationSettings.AppSettings["ProfileLocation"].ToString();
        private string strProfileName = System.Configuration.ConfigurationSettings.AppSettings["ProfileName"].ToString();
        private string strExeName = System.Configuration.ConfigurationSettings.AppSettings["ExeName"].ToString();
        private string strTSExeName = System.Configuration.ConfigurationSettings.AppSettings["TSExeName"].ToString();
        private string strTSDirectory = System.Configuration.ConfigurationSettings.AppSettings["TSLocation"].ToString();
        private string strZalrovelVersion = System.Configuration.ConfigurationSettings.AppSettings["ZalrovelVersion"].ToString();
        private string strFirstUserName = System.Configuration.ConfigurationSettings.AppSettings["FirstUserName"].ToString();
        private string strFirstUserPassword = System.Configuration.ConfigurationSettings.AppSettings["FirstUserPassword"].ToString();
        /// <summary>
        /// Filled from the MODS setting by StartServer and then rewritten into the -mod argument.
        /// It starts empty, so no mod argument is added unless MODS is set.
        /// </summary>
        private string MODSLIST = "";
        /// <summary>
        /// Both files sit in the main directory; the constructor sets their full paths.
        /// </summary>
        private string SettingsFile, UsersFile;
        // Users.xml is decrypted in place while it is read: one request at a time, or a status call
        // that comes meanwhile reads it half written and refuses the user.
        private static readonly object UsersFileLock = new object();

        /// <summary>
        /// Builds des from the configured key and IV before any method can run, because VerifyUser
        /// and both log methods depend on it.
        /// </summary>
        public ZalrovelWebService()
        {
            key = Convert.FromBase64String(System.Configuration.ConfigurationSettings.AppSettings["EncryptionKey"]);
            iv = Convert.FromBase64String(System.Configuration.ConfigurationSettings.AppSettings["EncryptionIV"]);
            des = new TripleDES(key, iv);

            SettingsFile = strMainDirectory + "\\ServerSettings2.xml";
            UsersFile = strMainDirectory + "\\Users.xml";
        }

        /// <summary>
        /// Writes a "Log Me" entry as a general line when the caller's level is above 2, and as a
        /// failure line otherwise. An exception is logged as a failure with its full text.
        /// </summary>
        private void LogMe(object strUserName, object strPassword)
        {
            string logUserName;
            try
            {
                if (VerifyUser(Conversions.ToString(strUserName), Conversions.ToString(strPassword)) > 2)
                {
                    logUserName = Conversions.ToString(strUserName);
                    LogGeneral("Log Me", ref logUserName);

                }
                else
                {
                    logUserName = Conversions.ToString(strUserName);
                    LogFailure("Log Me", ref logUserName);
                }
            }
            catch (Exception ex)
            {
                logUserName = Conversions.ToString(strUserName);
                LogFailure(ex.ToString(), ref logUserName);
            }

        }


        /// <summary>
        /// Performs no credential check; any caller gets the constant Version.
        /// </summary>
        [WebMethod(Description = "Verify Client and Server Version")]
        public string VersionVerify()
        {
            try
            {
                return Version;
            }
            catch (Exception ex)
            {
                return ex.ToString();
            }
        }

        /// <summary>
        /// Upper-cased so the value has the same form StartServer switches on ("ZALROVEL" or
        /// "ZALROVEL2").
        /// </summary>
        [WebMethod(Description = "Get Zalrovel Version")]
        public string ZalrovelVersion()
        {
            try
            {
                return strZalrovelVersion.ToUpper();
            }
            catch (Exception ex)
            {
                return ex.ToString();
            }
        }
        /// <summary>
        /// Performs no credential check. It returns roughly the last 3000 bytes of a log file in
        /// the main directory, or a message when the file is absent.
        /// </summary>
        [WebMethod(Description = "Get logs")]
        public string GetLogs(string LogFileName)
        {
            try
            {
                // Slashes are normalized and only the bare name is kept, so the path always points
                // into strMainDirectory. For example, "..\\x.txt" becomes "../x.txt" and then
                // "x.txt".
                LogFileName = strMainDirectory + "\\" + Path.GetFileName(LogFileName.Replace('\\', '/'));
                // The log is copied to LogTemp.txt first, so the stream below is opened on the
                // copy rather than on the log itself.
                string LogTempFile = strMainDirectory + "\\LogTemp.txt";
                if (File.Exists(LogFileName))
                {
                    File.Delete(LogTempFile);
                    File.Copy(LogFileName, LogTempFile, true);

                    string strBuilder;
                    using (System.IO.StreamReader objReader = new System.IO.StreamReader(LogTempFile))
                    {
                        try
                        {
                            // For a file shorter than 3000 bytes, seeking before the start throws.
                            // The empty catch then leaves the position at 0, so the whole file is
                            // read.
                            objReader.BaseStream.Seek(-3000, System.IO.SeekOrigin.End);
                        }
                        catch (Exception ex)
                        {
                        }
                        strBuilder = objReader.ReadToEnd();
                    }
                    return strBuilder;
                }
                else
                    return "Log file not found";

            }
            catch (Exception ex)
            {
                return ex.ToString();
            }

        }

        /// <summary>
        /// Overwrites ServerSettings2.xml with the whole DataSet from the caller. StartServer later
        /// expects a ConfigSettings table with a first row and a Missions table in it.
        /// </summary>
        [WebMethod(Description = "Save Current config settings for server")]
        public Boolean SaveSettingsXML(string strUserName, string strPassword, DataSet SettingsXML)
        {
            try
            {
                if (VerifyUser(strUserName, strPassword) > 2)
                {
                    SettingsXML.WriteXml(SettingsFile);
                    LogGeneral("Config Settings Changed", ref strUserName);
                }
                else
                {
                    LogFailure("Failed Settings Change attempt", ref strUserName);
                    return false;
                }
                return true;
            }
            catch (Exception ex)
            {
                LogFailure(ex.ToString(), ref strUserName);
                return false;
            }
        }

        /// <summary>
        /// With no settings file, an authorized caller gets an empty DataSet. An unauthorized
        /// caller gets null and nothing is logged.
        /// </summary>
        [WebMethod(Description = "Get Current config settings for server")]
        public DataSet GetSettingsXML(string strUserName, string strPassword)
        {
            try
            {
                if (VerifyUser(strUserName, strPassword) > 2)
                {
                    var setsSet = new DataSet();

                    if (File.Exists(SettingsFile))
                    {
                        setsSet.ReadXml(SettingsFile);
                    }

                    return setsSet;
                }
                else
                    return null;
            }
            catch (Exception ex)
            {
                // On error, the caller still gets a DataSet: one table named ErrorTable holding
                // the message and the full exception text.
                DataSet MyException;
                var exceptionDT = new DataTable { TableName = "ErrorTable" };
                exceptionDT.Columns.Add("Error Message");
                exceptionDT.Columns.Add("Error String");
                DataRow exceptionRow = exceptionDT.NewRow();
                exceptionRow[0] = ex.Message;
                exceptionRow[1] = ex.ToString();
                exceptionDT.Rows.Add(exceptionRow);
                MyException = new DataSet();
                MyException.Tables.Add(exceptionDT);

                string logUserName = strUserName;
                LogFailure(ex.Message, ref logUserName);
                return MyException;
            }

        }


        /// <summary>
        /// Returns the full paths of every file in the mission directory, or a single message
        /// string when that directory is absent.
        /// </summary>
        [WebMethod(Description = "Show missions on server")]
        public string[] ShowMissions(String strUserName, String strPassword)
        {
            try
            {
                if (VerifyUser(strUserName, strPassword) > 2)
                {
                    if (Directory.Exists(strMissionDirectory))
                        return Directory.GetFiles(strMissionDirectory);
                    else
                        return new[] { "No Missions Found" };
                }
                else
                {
                    LogFailure("Log Me", ref strUserName);
                    return new[] { "Failure", "User Not Verified" };
                }
            }
            catch (Exception e)
            {
                LogFailure(e.ToString(), ref strUserName);
                return new[] { e.Message, e.ToString() };
            }

        }

        /// <summary>
        /// Requires level above 1. It refuses to start a second copy, writes the config file from
        /// the template and settings, then launches the executable. It returns "Success", "Failed",
        /// "Process currently running" or an exception message.
        /// </summary>
        [WebMethod(Description = "Start new server instance")]
        public string StartServer(object strUserName, object strPassword)
        {
            string logUserName;
            try
            {
                if (VerifyUser(Conversions.ToString(strUserName), Conversions.ToString(strPassword)) > 1)
                {
                    //Instance Check
                    foreach (Process process in Process.GetProcesses())
                    {
                        // Process names carry no ".exe", so the extension is stripped from the
                        // configured name before comparing. This is an exact, case-sensitive
                        // match.
                        if (process.ProcessName == Strings.Replace(strExeName, ".exe", ""))
                        {
                            return "Process currently running";
                        }
                    }

                    // The first run copies the bundled template from the application's resources
                    // folder. Later runs reuse the copy in the main directory, so edits to that
                    // copy are kept.
                    if (!(File.Exists(strMainDirectory + "\\" + strTemplateFile)))
                    {
                        File.Copy(HttpRuntime.AppDomainAppPath + "resources\\" + strTemplateFile, strMainDirectory + "\\" + strTemplateFile);
                    }
                    // If ServerSettings2.xml is missing, the ConfigSettings lookup below finds no
                    // table. The resulting exception is caught and its message is returned.
                    string strFile = My.MyWebExtension.Computer.FileSystem.ReadAllText(strMainDirectory + "\\" + strTemplateFile);
                    //Open setting file
                    var setsSet = new DataSet();
                    if (File.Exists(SettingsFile))
                    {
                        setsSet.ReadXml(SettingsFile);
                    }
                    //Pull all required Server Settings
                    DataRow set = setsSet.Tables["ConfigSettings"].Rows[0];
                    // Each of these columns must exist in ConfigSettings row 0. A missing column
                    // or a value that cannot be converted throws into the catch.
                    string serverPassword = Conversions.ToString(set["Password"]);
                    string adminPassword = Conversions.ToString(set["AdminPassword"]);
                    string serverName = Conversions.ToString(set["ServerName"]);
                    bool persistent = Conversions.ToBoolean(set["Persistent"]);
                    int maxPlayers = Conversions.ToInteger(set["MaxPlayers"]);
                    string strMOTD = Conversions.ToString(set["MOTD"]);
                    string strMODS = Conversions.ToString(set["MODS"]);
                    int intPORT = Conversions.ToInteger(set["PORT"]);

                    //Construct the MOTD text
                    strMOTD = Strings.Replace(strMOTD, "\"", "");
                    strMOTD = Strings.Replace(strMOTD, "[", "");
                    strMOTD = Strings.Replace(strMOTD, "]", "");
                    strMOTD = Strings.Replace(strMOTD, "'", "");
                    // Quotes, brackets and apostrophes have already been removed, and "|"
                    // separates the lines. Each piece is trimmed, quoted and given a trailing
                    // comma and CRLF. For example, "Hi | Bye" becomes "\"Hi\",\r\n\"Bye\",\r\n".
                    string[] MOTD = Strings.Split(strMOTD, "|");
                    strMOTD = "";
                    foreach (string s in MOTD)
                    {
                        strMOTD = strMOTD + "\"" + Strings.Trim(s) + "\",\r\n";
                    }
                    // An empty MODS leaves MODSLIST at "", so no mod argument is built later.
                    if (strMODS != "")
                    {
                        MODSLIST = strMODS;
                    }

                    // Each Replace swaps every occurrence of the bracketed placeholder in the
                    // template. A placeholder that is absent from the template is simply left
                    // alone.
                    strFile = strFile.Replace("[PASSWORD]", serverPassword);
                    strFile = strFile.Replace("[ADMINPASSWORD]", adminPassword);
                    strFile = strFile.Replace("[SERVERNAME]", serverName);
                    strFile = strFile.Replace("[MOTD]", strMOTD);
                    strFile = strFile.Replace("[MAXPLAYERS]", maxPlayers.ToString());

                    // Persistent is written as 1 or 0.
                    if (persistent)
                    {
                        strFile = strFile.Replace("[PERSISTENT]", "1");
                    }
                    else
                    {
                        strFile = strFile.Replace("[PERSISTENT]", "0");
                    }

                    //Build missions list
                    string missionListString = "";
                    // Selects the mission block format from the configured version. Any other
                    // value leaves missionListString empty, so [MISSIONS] is replaced by nothing.
                    switch (strZalrovelVersion.ToUpper())
                    {
                        case "ZALROVEL":
                            // Blocks are numbered from zero. With two rows, the output is class
                            // Mission0 followed by class Mission1.
                            String missionfileForZALROVEL = "class Mission[COUNT]\r\n{\r\n   template=[MISSION];\r\n   param1=[PARAM1];\r\n   param2=[PARAM2];\r\n   cadetMode = [MODE];\r\n};\r\n";
                            DataTable missionsTable = setsSet.Tables["Missions"];
                            int missionNumarator = 0;
                            foreach (DataRow mis in missionsTable.Rows)
                            {
                                String missionAdd = missionfileForZALROVEL;
                                missionAdd = missionAdd.Replace("[COUNT]", Conversions.ToString(missionNumarator));
                                missionAdd = missionAdd.Replace("[MISSION]", Conversions.ToString(mis["Mission Name"]));
                                missionAdd = missionAdd.Replace("[PARAM1]", Conversions.ToString(mis["Param 1"]));
                                missionAdd = missionAdd.Replace("[PARAM2]", Conversions.ToString(mis["Param 2"]));
                                // This is a case-sensitive comparison. Only exactly "Veteran"
                                // gives mode 0, and every other difficulty, including null, gives
                                // 1.
                                if (Operators.ConditionalCompareObjectEqual(mis["Difficulty"], "Veteran", false))
                                {
                                    missionAdd = missionAdd.Replace("[MODE]", "0");
                                }
                                else
                                {
                                    missionAdd = missionAdd.Replace("[MODE]", "1");
                                }
                                missionNumarator = missionNumarator + 1;
                                missionListString = missionListString + missionAdd;
                            }
                            break;
                        case "ZALROVEL2":
                            // In this format, the row's Difficulty text is written lower-cased as
                            // the difficulty value.
                            String missionfileForZALROVEL2 = "class Mission[COUNT]\r\n{\r\n   template=[MISSION];\r\n   difficulty = [MODE];\r\n};\r\n";
                            DataTable missionsTableA2 = setsSet.Tables["Missions"];
                            int missionNumaratorA2 = 0;
                            foreach (DataRow mis in missionsTableA2.Rows)
                            {
                                String missionAdd = missionfileForZALROVEL2;
                                missionAdd = missionAdd.Replace("[COUNT]", Conversions.ToString(missionNumaratorA2));
                                missionAdd = missionAdd.Replace("[MISSION]", Conversions.ToString(mis["Mission Name"]));
                                missionAdd = missionAdd.Replace("[PARAM1]", Conversions.ToString(mis["Param 1"]));
                                missionAdd = missionAdd.Replace("[PARAM2]", Conversions.ToString(mis["Param 2"]));
                                missionAdd = missionAdd.Replace("[MODE]", mis["Difficulty"].ToString().ToLower());
                                missionNumaratorA2 = missionNumaratorA2 + 1;
                                missionListString = missionListString + missionAdd;
                            }
                            break;
                    }
                    // The finished text overwrites the config file. The -config argument below
                    // then points the server at it, relative to the working directory.
                    strFile = strFile.Replace("[MISSIONS]", missionListString);
                    My.MyWebExtension.Computer.FileSystem.WriteAllText(strMainDirectory + "\\" + strConfigFile, strFile, false);

                    //Construct Mods String
                    if (MODSLIST != "")
                    {
                        // Quotes are removed from the list and the whole list is wrapped as one
                        // quoted argument. For example, a;b becomes "-mod=a;b" followed by a
                        // space.
                        MODSLIST = "\"-mod=" + MODSLIST.Replace("\"", "") + "\" ";
                    }

                    //Start the server
                    var armDefaultStartup = new Process();
                    // The exe normally starts from the main directory. If any ';'-separated MODS
                    // entry equals "beta" in any letter case, as in "@x;beta", the copy in the
                    // beta subfolder is launched instead.
                    string strNewEXEToStart = strMainDirectory + "\\" + strExeName;
                    string[] allMods = Strings.Split(strMODS, ";");
                    foreach (string checkMods in allMods)
                    {
                        if (checkMods.ToLower() == "beta")
                        {
                            strNewEXEToStart = strMainDirectory + "\\beta\\" + strExeName;
                        }
                    }

                    armDefaultStartup.StartInfo.FileName = strNewEXEToStart;
                    // The port comes from the settings row. The profile location and profile name
                    // come from the app settings.
                    armDefaultStartup.StartInfo.Arguments = "-config=" + strConfigFile + " -profiles=" + strProfileLocation + " " + MODSLIST + " -name=" + strProfileName + " -nomap -port=" + Conversions.ToString(intPORT);
                    armDefaultStartup.StartInfo.WorkingDirectory = strMainDirectory;
                    // Start returns without waiting for the server to exit, so "Success" only
                    // means the process was launched.
                    armDefaultStartup.StartInfo.UseShellExecute = true;
                    armDefaultStartup.StartInfo.WindowStyle = ProcessWindowStyle.Normal;
                    armDefaultStartup.Start();

                    logUserName = Conversions.ToString(strUserName);
                    LogGeneral("Server Started", ref logUserName);

                    return "Success";
                }
                else
                {
                    logUserName = Conversions.ToString(strUserName);
                    LogFailure("Failed Server Start Attempt. Invalid Credentials", ref logUserName);
                    return "Failed";
                }

            }
            catch (Exception e)
            {
                logUserName = Conversions.ToString(strUserName);
                LogFailure(e.ToString(), ref logUserName);
                return e.Message;
            }
        }

        /// <summary>
        /// Works like StartServer but starts the TS executable with no arguments, and no config
        /// file is written.
        /// </summary>
        [WebMethod(Description = "Start new server instance")]
        public string StartTSServer(object strUserName, object strPassword)
        {
            string logUserName;
            try
            {
                // Requires level above 1, the same level StartServer requires.
                if (VerifyUser(Conversions.ToString(strUserName), Conversions.ToString(strPassword)) > 1)
                {
                    //Instance Check
                    foreach (Process process in Process.GetProcesses())
                    {
                        // The name check finds any running process whose name equals strTSExeName.
                        if (process.ProcessName == Strings.Replace(strTSExeName, ".exe", ""))
                        {

                            return "Process currently running";
                        }
                    }

                    //Start the server
                    var armDefaultStartup = new Process();
                    // ".exe" is appended here, so strTSExeName holds the name without an
                    // extension.
                    string strNewEXEToStart = strTSDirectory + "\\" + strTSExeName + ".exe";
                    armDefaultStartup.StartInfo.FileName = strNewEXEToStart;
                    armDefaultStartup.StartInfo.Arguments = "";
                    armDefaultStartup.StartInfo.WorkingDirectory = strTSDirectory;
                    armDefaultStartup.StartInfo.UseShellExecute = true;
                    armDefaultStartup.StartInfo.WindowStyle = ProcessWindowStyle.Normal;
                    armDefaultStartup.Start();

                    logUserName = Conversions.ToString(strUserName);
                    LogGeneral("TS Server Started from " + strNewEXEToStart, ref logUserName);

                    return "Success";
                }
                else
                {
                    logUserName = Conversions.ToString(strUserName);
                    LogFailure("Failed TS Server Start Attempt. Invalid Credentials", ref logUserName);
                    return "Failed";
                }

            }
            catch (Exception e)
            {
                logUserName = Conversions.ToString(strUserName);
                LogFailure(e.ToString(), ref logUserName);
                return e.Message;
            }
        }

        /// <summary>
        /// Kills the first process whose name matches the exe name without ".exe" and returns true.
        /// It returns false when no such process is found, when the credentials are below level 3,
        /// or when an exception occurs.
        /// </summary>
        [WebMethod(Description = "Stop currently running server")]
        public Boolean StopServer(object strUserName, object strPassword)
        {
            string logUserName;
            try
            {

                if (VerifyUser(Conversions.ToString(strUserName), Conversions.ToString(strPassword)) > 2)
                {

                    foreach (Process process in Process.GetProcesses())
                    {
                        if (process.ProcessName == Strings.Replace(strExeName, ".exe", ""))
                        {
                            process.Kill();
                            logUserName = Conversions.ToString(strUserName);
                            LogGeneral("Server Stopped", ref logUserName);
                            // It returns after the first kill, so any other processes with the
                            // same name keep running.
                            return true;
                        }
                    }
                    return false;
                }
                // Invalid credentials are logged and control falls through to the final return
                // false.
                logUserName = Conversions.ToString(strUserName);
                LogFailure("Failed Server Stop. Invalid Credentials", ref logUserName);


            }
            catch (Exception ex)
            {
                logUserName = Conversions.ToString(strUserName);
                LogFailure(ex.ToString(), ref logUserName);
                return false;
            }

            return false;

        }

        /// <summary>
        /// Kills the first process named exactly strTSExeName, with no extension stripping. The
        /// return values follow StopServer.
        /// </summary>
        [WebMethod(Description = "Stop currently running server")]
        public Boolean StopTSServer(object strUserName, object strPassword)
        {
            string logUserName;
            try
            {

                if (VerifyUser(Conversions.ToString(strUserName), Conversions.ToString(strPassword)) > 2)
                {

                    foreach (Process process in Process.GetProcesses())
                    {
                        if (process.ProcessName == strTSExeName)
                        {
                            process.Kill();
                            logUserName = Conversions.ToString(strUserName);
                            LogGeneral("TS Server Stopped", ref logUserName);
                            return true;
                        }
                    }
                    return false;
                }
                logUserName = Conversions.ToString(strUserName);
                LogFailure("Failed TS Server Stop. Invalid Credentials", ref logUserName);


            }
            catch (Exception ex)
            {
                logUserName = Conversions.ToString(strUserName);
                LogFailure(ex.ToString(), ref logUserName);
                return false;
            }

            return false;

        }

        /// <summary>
        /// The array holds three strings: [0] is "True" or "False" for running, [1] is a status
        /// message, and [2] lists the process names examined before a match.
        /// </summary>
        [WebMethod(Description = "Server Status Function")]
        public string[] ServerStatus(object strUserName, object strPassword)
        {
            // These defaults survive on the running path. A running server is therefore reported
            // as "True" together with "Not Checked".
            string[] StatusReturn = { Conversions.ToString(false), "Not Checked", "" };
            string logUserName;
            try
            {
                // Any level above -2 is accepted, including the -1 first-user code. Only a failed
                // match (-2) or an error (-3) is refused.
                if (VerifyUser(Conversions.ToString(strUserName), Conversions.ToString(strPassword)) > -2)
                {
                    foreach (Process process in Process.GetProcesses())
                    {
                        if (process.ProcessName == Strings.Replace(strExeName, ".exe", ""))
                        {
                            StatusReturn[0] = Conversions.ToString(true);
                            return StatusReturn;
                        }
                        // Names are joined with " || " in enumeration order, so on the not-running
                        // path [2] holds every process on the host.
                        StatusReturn[2] = StatusReturn[2] + process.ProcessName + " || ";
                    }
                    StatusReturn[0] = Conversions.ToString(false);
                    StatusReturn[1] = "Not Running";
                }
                else
                {
                    logUserName = Conversions.ToString(strUserName);
                    LogFailure("Failed Server Status Request. Invalid Credentials", ref logUserName);
                    StatusReturn[0] = Conversions.ToString(false);
                    StatusReturn[1] = "Invalid User";
                }


            }
            catch (Exception ex)
            {
                logUserName = Conversions.ToString(strUserName);
                LogFailure(ex.ToString(), ref logUserName);
                StatusReturn[0] = Conversions.ToString(false);
                StatusReturn[1] = ex.Message;
                StatusReturn[2] = ex.ToString();
            }
            return StatusReturn;

        }

        /// <summary>
        /// Same array layout as ServerStatus, but it looks for the fixed process name
        /// "ts3server_win32" instead of a configured one.
        /// </summary>
        [WebMethod(Description = "Server Status Function")]
        public string[] ServerTSStatus(object strUserName, object strPassword)
        {
            string[] StatusReturn = { Conversions.ToString(false), "Not Checked", "" };
            string logUserName;
            try
            {
                if (VerifyUser(Conversions.ToString(strUserName), Conversions.ToString(strPassword)) > -2)
                {
                    foreach (Process process in Process.GetProcesses())
                    {
                        if (process.ProcessName == "ts3server_win32")
                        {
                            StatusReturn[0] = Conversions.ToString(true);
                            return StatusReturn;
                        }
                        StatusReturn[2] = StatusReturn[2] + process.ProcessName + " || ";
                    }
                    StatusReturn[0] = Conversions.ToString(false);
                    StatusReturn[1] = "Not Running";
                }
                else
                {
                    logUserName = Conversions.ToString(strUserName);
                    LogFailure("Failed Server Status Request. Invalid Credentials", ref logUserName);
                    StatusReturn[0] = Conversions.ToString(false);
                    StatusReturn[1] = "Invalid User";
                }


            }
            catch (Exception ex)
            {
                logUserName = Conversions.ToString(strUserName);
                LogFailure(ex.ToString(), ref logUserName);
                StatusReturn[0] = Conversions.ToString(false);
                StatusReturn[1] = ex.Message;
                StatusReturn[2] = ex.ToString();
            }
            return StatusReturn;

        }

        /// <summary>
        /// Requires level above 2. It deletes a .pbo file by base name from the mission directory
        /// and returns true only when a file was removed.
        /// </summary>
        [WebMethod(Description = "Delete a Mission from the list")]
        public Boolean DeleteMission(string strUserName, string strPassword, string MissionName)
        {
            try
            {
                if (VerifyUser(strUserName, strPassword) > 2)
                {
                    // The directory part is stripped as in GetLogs, and ".pbo" is appended. For
                    // example, "x" becomes strMissionDirectory\x.pbo.
                    MissionName = strMissionDirectory + "\\" + Path.GetFileName(MissionName.Replace('\\', '/')) + ".pbo";
                    if (File.Exists(MissionName))
                    {
                        File.Delete(MissionName);
                        LogGeneral("Mission " + MissionName + " deleted.", ref strUserName);
                        return true;
                    }
                    // A missing file is still logged as a general entry and returns false.
                    LogGeneral("Mission " + MissionName + " deleted. File does not exist.", ref strUserName);
                    return false;
                }
                // Invalid credentials are logged and control falls through to return false.
                LogFailure("Mission " + MissionName + " not deleted. Invalid Credentials.", ref strUserName);
            }
            catch (Exception ex)
            {
                LogFailure(ex.ToString(), ref strUserName);
                return false;
            }
            return false;
        }

        /// <summary>
        /// Requires level above 2. It saves the uploaded bytes into the mission directory and
        /// reports success as the string "True" or "False". On failure, strReturn carries the error
        /// text.
        /// </summary>
        [WebMethod(Description = "File Upload Webservice")]
        public string UploadFile(string strUserName, string strPassword, string strFileName, byte[] objFile, ref string strReturn)
        {
            try
            {
                if (VerifyUser(strUserName, strPassword) > 2)
                {
                    // Returns true if file is saved, otherwise false.
                    bool boolReturn = false;
                    System.IO.FileStream newFile = null;
                    // Changes the field for this instance, so each path built below can be made by
                    // plain concatenation.
                    if (!strMissionDirectory.EndsWith(@"\"))
                        strMissionDirectory += @"\";
                    try
                    {
                        // checkfolderexists creates each missing folder along the path. The
                        // trailing backslash added above is needed for it to create the last
                        // folder.
                        if (!(checkfolderexists(strMissionDirectory)))
                        {
                            throw new Exception("Base Folder does not exist and could not create.");
                        }
                        // Only the bare file name is kept, so the upload always lands directly in
                        // the mission directory.
                        strFileName = Path.GetFileName(strFileName.Replace('\\', '/'));
                        newFile = System.IO.File.Open(strMissionDirectory + strFileName, System.IO.FileMode.Create, System.IO.FileAccess.Write);
                        newFile.Write(objFile, 0, objFile.Length);
                        newFile.Flush();
                        newFile.Close();
                        // After writing, underscores in the name become spaces. For example,
                        // "my_mission.pbo" is saved as "my mission.pbo". File.Move throws if a
                        // file with the new name already exists, and that is caught below.
                        string newName = Strings.Replace(strFileName, "_", " ");
                        File.Move(strMissionDirectory + strFileName, strMissionDirectory + newName);
                        boolReturn = true;
                    }
                    catch (Exception ex)
                    {
                        string logUserName = strUserName;
                        LogFailure(ex.ToString(), ref logUserName);
                        strReturn = "Exception Occurred. Error: " + ex.Message;
                    }
                    finally
                    {
                        if (newFile != null) newFile.Close();
                    }
                    // This line runs even when the inner catch handled an error. The return value
                    // and strReturn show whether the save worked.
                    LogGeneral("New mission " + strFileName + " uploaded.", ref strUserName);
                    return Conversions.ToString(boolReturn);
                }
                LogFailure("Attempted file upload canceled. Unauthorized.", ref strUserName);
                return Conversions.ToString(false);

            }
            catch (Exception ex)
            {
                LogFailure(ex.ToString(), ref strUserName);
                return ex.ToString();
            }

        }

        /// <summary>
        /// Returns VerifyUser's raw code. Any code above -2, including -1, is logged as a
        /// successful login.
        /// </summary>
        [WebMethod(Description = "Check User Administrative Level")]
        public int CheckUser(string strUserName, string strPassword)
        {
            int returnInt = VerifyUser(strUserName, strPassword);
            string strLogMessage = "Failed ";
            if (returnInt > -2)
                strLogMessage = "Successful ";
            LogGeneral(strLogMessage + "User Login Attempt", ref strUserName);
            return returnInt;
        }

        [WebMethod(Description = "Get Users List")]
        public DataTable GetUsers(string strUserName, string strPassword)
        {
            // The lock spans the decrypt, read and re-encrypt. VerifyUser takes the same lock
            // again inside; a Monitor lock is re-entrant for the thread that holds it, so this
            // does not block.
            lock (UsersFileLock)
            try
            {
                DataTable returnTable;
                // Returns the first table of Users.xml with all columns, including passwords. It
                // needs level above 3.
                if (VerifyUser(strUserName, strPassword) > 3)
                {
                    FileDecrypt(UsersFile);
                    var userSet = new DataSet();
                    userSet.ReadXml(UsersFile);
                    returnTable = userSet.Tables[0];
                    // Re-encrypted immediately after ReadXml, so the file stays in plain form only
                    // while the lock is held.
                    FileEncrypt(UsersFile);
                    return returnTable;
                }
                LogFailure("Failed user list attempt. Unauthorized.", ref strUserName);
                return null;
            }
            catch (Exception ex)
            {
                LogFailure(ex.ToString(), ref strUserName);
                return null;
            }

        }

        /// <summary>
        /// Every user field arrives encrypted and is decrypted before use. userFunction selects
        /// AddUser, EditUser or DeleteUser. An unknown function, or a caller below level 4 that is
        /// not bootstrapping, gets null.
        /// </summary>
        [WebMethod(Description = "Modify User")]
        public string ModifyUser(string strUserName, string strPassword, string userFunction, string userUsername,
                                 string userPassword, string userAdminLevel, string userStartDate, string userStopDate)
        {
            lock (UsersFileLock)
            try
            {
                userFunction = des.Decrypt(userFunction);
                userUsername = des.Decrypt(userUsername);
                userPassword = des.Decrypt(userPassword);
                userAdminLevel = des.Decrypt(userAdminLevel);
                userStartDate = des.Decrypt(userStartDate);
                userStopDate = des.Decrypt(userStopDate);

                if (VerifyUser(strUserName, strPassword) > 3)
                {
                    if (File.Exists(UsersFile))
                    {
                        FileDecrypt(UsersFile);
                        var userSet = new DataSet();
                        userSet.ReadXml(UsersFile);
                        DataTable userTable = userSet.Tables[0];
                        // From here the work is on the in-memory table. Each branch writes the
                        // table back in plain form and then encrypts the file again, all under the
                        // lock.
                        FileEncrypt(UsersFile);

                        switch (userFunction)
                        {
                            case "AddUser":
                                {
                                    foreach (DataRow row in userTable.Rows)
                                    {
                                        // Usernames are matched exactly and case-sensitively. A
                                        // duplicate aborts the add before any date checks run.
                                        if (Operators.ConditionalCompareObjectEqual(row["username"], userUsername, false))
                                        {
                                            return "User already exists. Add User aborted";
                                        }
                                    }
                                    // Both dates must parse with IsDate.
                                    if (!(Information.IsDate(userStartDate)) || !(Information.IsDate(userStopDate)))
                                    {
                                        return "Date not valid. User Add aborted";
                                    }

                                    // The start must not be later than the stop. Equal dates pass,
                                    // because only a positive Compare result is refused.
                                    if (DateTime.Compare(Conversions.ToDate(userStartDate), Conversions.ToDate(userStopDate)) > 0)
                                    {
                                        return "Start Date must be BEFORE Stop Date";
                                    }
                                    DataRow userAdd = userTable.NewRow();
                                    userAdd["username"] = userUsername;
                                    userAdd["password"] = userPassword;
                                    userAdd["adminlevel"] = userAdminLevel;
                                    userAdd["startdate"] = userStartDate;
                                    userAdd["stopdate"] = userStopDate;
                                    userTable.Rows.Add(userAdd);
                                    userTable.WriteXml(UsersFile);
                                    FileEncrypt(UsersFile);
                                    LogGeneral("User " + userUsername + " added.", ref strUserName);
                                    return "User Added";
                                }

                            case "EditUser":
                                {
                                    foreach (DataRow row in userTable.Rows)
                                    {
                                        if (Operators.ConditionalCompareObjectEqual(row["username"], userUsername, false))
                                        {
                                            // The sentinel string means "keep the existing
                                            // password". Any other value replaces it.
                                            if (Operators.CompareString(userPassword, "$//NONE\\\\$", false) != 0)
                                                row["password"] = userPassword;
                                            row["adminlevel"] = userAdminLevel;
                                            row["startdate"] = userStartDate;
                                            row["stopdate"] = userStopDate;
                                            // Every row with that username is updated, not only
                                            // the first.
                                            row.AcceptChanges();
                                        }
                                    }
                                    userTable.WriteXml(UsersFile);
                                    FileEncrypt(UsersFile);
                                    LogGeneral("User " + userUsername + " edited.", ref strUserName);
                                    return "User Modifed";
                                }
                            case "DeleteUser":
                                {
                                    // Marks every row whose username matches exactly for deletion.
                                    for (int i = 0; i < userTable.Rows.Count; i++)
                                    {
                                        if (Operators.CompareString(userTable.Rows[i]["username"].ToString(), userUsername, false) == 0)
                                            userTable.Rows[i].Delete();
                                    }
                                    // Commits the deletions so the removed rows are gone from the
                                    // table that WriteXml then writes.
                                    userTable.AcceptChanges();
                                    userTable.WriteXml(UsersFile);
                                    FileEncrypt(UsersFile);
                                    LogGeneral("User " + userUsername + " deleted.", ref strUserName);
                                    return "User " + userUsername + " Deleted";
                                }
                        }

                    }
                }
                else if (VerifyUser(strUserName, strPassword) == -1 & !(File.Exists(UsersFile)) && Operators.CompareString(userFunction, "AddUser", false) == 0 && !(Operators.CompareString(userUsername, null, false) == 0) & !(Operators.CompareString(userPassword, null, false) == 0) & !(Operators.CompareString(userAdminLevel, null, false) == 0) & !(Operators.CompareString(userStartDate, null, false) == 0) & !(Operators.CompareString(userStopDate, null, false) == 0))
                {
                    // Bootstrap path: VerifyUser gave -1, so the first-user credentials were used
                    // and Users.xml does not exist. CompareString treats null as "", so each field
                    // must be non-empty. The new table is named "Users" because DataTable.WriteXml
                    // needs a table name.
                    var userCreateTable = new DataTable();
                    userCreateTable.TableName = "Users";
                    userCreateTable.Columns.Add("username");
                    userCreateTable.Columns.Add("password");
                    userCreateTable.Columns.Add("adminlevel");
                    userCreateTable.Columns.Add("startdate");
                    userCreateTable.Columns.Add("stopdate");
                    DataRow dtRow = userCreateTable.NewRow();
                    dtRow["username"] = userUsername;
                    dtRow["password"] = userPassword;
                    dtRow["adminlevel"] = userAdminLevel;
                    dtRow["startdate"] = userStartDate;
                    dtRow["stopdate"] = userStopDate;
                    userCreateTable.Rows.Add(dtRow);
                    userCreateTable.WriteXml(UsersFile);
                    FileEncrypt(UsersFile);
                    LogGeneral("User " + userUsername + " added.", ref strUserName);
                    return "User Added";
                }
                // Reached for an unknown userFunction, or when a caller at level 4 or above finds
                // no Users.xml.
                return null;
            }
            catch (Exception ex)
            {
                LogFailure(ex.ToString(), ref strUserName);
                return ex.ToString();
            }

        }


        /// <summary>
        /// Requires level above 2. It returns ban.txt with each newline replaced by "||", or null
        /// when the caller is refused or an error occurs.
        /// </summary>
        [WebMethod(Description = "Get Ban List")]
        public string BanGetList(object strUserName, object strPassword)
        {
            string logUserName;
            try
            {
                // The file is created even before the credentials are checked, so an empty list
                // comes back as "".
                if (!(File.Exists(strMainDirectory + "\\ban.txt")))
                {
                    File.CreateText(strMainDirectory + "\\ban.txt").Close();
                }
                if (VerifyUser(Conversions.ToString(strUserName), Conversions.ToString(strPassword)) > 2)
                {
                    return Strings.Replace(My.MyWebExtension.Computer.FileSystem.ReadAllText(strMainDirectory + "\\ban.txt"), Environment.NewLine, "||");
                }
                logUserName = Conversions.ToString(strUserName);
                LogFailure("Failed User Ban listing. User unauthorized.", ref logUserName);

            }
            catch (Exception ex)
            {
                logUserName = Conversions.ToString(strUserName);
                LogFailure(ex.ToString(), ref logUserName);
            }
            return null;
        }

        /// <summary>
        /// Requires level above 2. It rewrites ban.txt without any line equal to the name, then
        /// appends the name once. For example, a file holding "a" then "b", banning "a", becomes
        /// "b" then "a".
        /// </summary>
        [WebMethod(Description = "Add User to Ban List")]
        public string BanAddUser(object strUserName, object strPassword, object UserName)
        {
            string logUserName;
            try
            {
                if (VerifyUser(Conversions.ToString(strUserName), Conversions.ToString(strPassword)) > 2)
                {

                    if (!(File.Exists(strMainDirectory + "\\ban.txt")))
                    {
                        File.CreateText(strMainDirectory + "\\ban.txt").Close();
                    }

                    var builder = new StringBuilder();
                    string sourceFile = strMainDirectory + "\\ban.txt";

                    using (var reader = new StreamReader(sourceFile))
                    {
                        while (!(reader.EndOfStream))
                        {
                            string line = reader.ReadLine();
                            // This is an exact comparison of the whole line, so entries that
                            // differ only in case or spacing are kept.
                            if (Operators.ConditionalCompareObjectNotEqual(line, UserName, false))
                            {
                                builder.AppendLine(line);
                            }

                        }
                    }
                    builder.AppendLine(Conversions.ToString(UserName));

                    // The StreamWriter replaces the file with the filtered list plus the new name.
                    var writer = new StreamWriter(sourceFile);
                    writer.Write(builder.ToString());
                    writer.Close();

                    logUserName = Conversions.ToString(strUserName);
                    LogGeneral(Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject("User ", UserName), " banned")), ref logUserName);
                    return Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject("User ", UserName), " banned"));
                }

                logUserName = Conversions.ToString(strUserName);
                LogFailure("Failed Add Ban. Unauthorized.", ref logUserName);
            }

            catch (Exception ex)
            {
                logUserName = Conversions.ToString(strUserName);
                LogFailure(ex.ToString(), ref logUserName);
                return ex.Message;
            }
            return null;
        }
        /// <summary>
        /// Requires level above 2. It rewrites ban.txt keeping every line that is not exactly the
        /// name. There is no try block and the file is not created first, so an I/O exception, such
        /// as a missing ban.txt, reaches the caller.
        /// </summary>
        [WebMethod(Description = "Remove User from Ban List")]
        public string BanRemoveUser(object strUserName, object strPassword, object UserName)
        {
            string logUserName = Conversions.ToString(strUserName);
            if (VerifyUser(logUserName, Conversions.ToString(strPassword)) <= 2)
            {
                LogFailure("Failed Remove Ban. Unauthorized.", ref logUserName);
                return null;
            }

            var builder = new StringBuilder();
            string sourceFile = strMainDirectory + "\\ban.txt";

            using (var reader = new StreamReader(sourceFile))
            {
                while (!(reader.EndOfStream))
                {
                    string line = reader.ReadLine();
                    if (Operators.ConditionalCompareObjectNotEqual(line, UserName, false))
                    {
                        builder.AppendLine(line);
                    }

                }
            }
            var writer = new StreamWriter(sourceFile);
            writer.Write(builder.ToString());
            writer.Close();

            return Conversions.ToString(Operators.ConcatenateObject(Operators.ConcatenateObject("User ", UserName), " unbanned"));
        }

        /// <summary>
        /// Returns -1 for the configured first user when Users.xml does not exist. It returns the
        /// level digit for a row whose username and password match while the current time lies
        /// strictly between startdate and stopdate. Otherwise it returns -2, or -3 when any
        /// exception is thrown.
        /// </summary>
        private int VerifyUser(string UserName, string Password)
        {
            lock (UsersFileLock)
            try
            {
                // The username and password both arrive encrypted. Rows in Users.xml are compared
                // with their decrypted forms.
                UserName = des.Decrypt(UserName);
                // The non-short-circuit & evaluates both comparisons, so the password is decrypted
                // even when Users.xml exists.
                if (!(File.Exists(UsersFile)) & (Operators.CompareString(UserName, strFirstUserName, false)) == 0 & (Operators.CompareString(des.Decrypt(Password), strFirstUserPassword, false) == 0))
                {
                    return -1;
                }
                // Decrypt, read, then re-encrypt at once, so the plain file exists only while this
                // lock is held.
                if (File.Exists(UsersFile))
                {
                    FileDecrypt(UsersFile);
                    var userSet = new DataSet();
                    userSet.ReadXml(UsersFile);

                    DataTable userTable = userSet.Tables[0];
                    String strError = FileEncrypt(UsersFile);
                    // A FileEncrypt result starting with "ERR" leaves this branch instead of
                    // matching rows.
                    if (Operators.CompareString(Strings.Left(strError, 3), "ERR", false) == 0)
                    {
                        return Conversions.ToInteger(strError);
                    }
                    foreach (DataRow UserDR in userTable.Rows)
                    {
                        // Rows are checked in file order and the first match wins. Both date
                        // bounds are exclusive: a user whose startdate is later than now, or whose
                        // stopdate is earlier than now, is refused.
                        if ((Operators.ConditionalCompareObjectEqual(UserDR["username"], UserName, false) &
                             Operators.ConditionalCompareObjectEqual(UserDR["password"], des.Decrypt(Password), false)) &&
                            DateTime.Compare(DateAndTime.Now, Conversions.ToDate(UserDR["startdate"])) > 0 &
                            DateTime.Compare(DateAndTime.Now, Conversions.ToDate(UserDR["stopdate"])) < 0)
                        {
                            // The level is the seventh character of adminlevel as an integer. A
                            // value such as "ABCDEF3" gives 3. A non-digit there throws, and the
                            // catch returns -3.
                            return Conversions.ToInteger(Strings.Mid(Conversions.ToString(UserDR["adminlevel"]), 7, 1));
                        }
                    }

                }
                // Also reached when Users.xml is missing and the first-user credentials did not
                // match.
                return -2;
            }
            catch (Exception ex)
            {
                // Each failure overwrites error.txt in the main directory, so only the latest
                // exception is kept.
                My.MyWebExtension.Computer.FileSystem.WriteAllText(strMainDirectory + "\\error.txt", ex.ToString(), false);
                return -3;
            }
        }

        /// <summary>
        /// Returns an empty string for every caller.
        /// </summary>
        [WebMethod(Description = "Murmur Functions")]
        public string MurmurFunction(object strUserName, object strPassword, object MurmurString)
        {
            string returnString = "";
            if (VerifyUser(Conversions.ToString(strUserName), Conversions.ToString(strPassword)) > 2)
            {
            }
            return returnString;
        }
        public bool checkfolderexists(string sFolder)
        {
            //Checks if a specified path exists.  If not then it creates it.
            //This function assumes that the path is specified with at least 1 \ ex c:\test
            //a paramter of c:\test will return true, but it will not create the test folder.  This must be specified with at least 1 \ after it.
            string[] spath = sFolder.Split('\\');
            // For example, "C:\a\b\" splits into "C:", "a", "b" and "". The loop stops before the
            // last element and builds "C:\", then "C:\a\", then "C:\a\b\", creating any that are
            // missing.
            string spathNow = "";

            try
            {
                for (short icount = 0; icount <= spath.GetUpperBound(0) - 1; icount++)
                {
                    spathNow = spathNow + spath[icount] + "\\";

                    if (!(System.IO.Directory.Exists(spathNow)))
                    {
                        System.IO.Directory.CreateDirectory(spathNow);
                    }
                }
                return true;
            }
            catch (Exception ex)
            {
                return false;
            }
        }
        /// <summary>
        /// Reads the whole file as text, replaces it with des.Encrypt of that text, and returns
        /// "Done". It never throws: a missing file or an exception comes back as a string starting
        /// with "ERR: ".
        /// </summary>
        private string FileEncrypt(string FileName)
        {
            try
            {
                if (File.Exists(FileName))
                {
                    string strFile = My.MyWebExtension.Computer.FileSystem.ReadAllText(FileName);
                    strFile = des.Encrypt(strFile);
                    My.MyWebExtension.Computer.FileSystem.WriteAllText(FileName, strFile, false);
                    return "Done";
                }
                return "ERR: File Does Not Exist";
            }
            catch (Exception ex)
            {

                return "ERR: " + ex.Message;
            }

        }

        /// <summary>
        /// The reverse of FileEncrypt, with the same "Done" or "ERR: " results. Each call must be
        /// paired with a FileEncrypt while UsersFileLock is held.
        /// </summary>
        private string FileDecrypt(string FileName)
        {
            try
            {
                if (File.Exists(FileName))
                {
                    string strFile = My.MyWebExtension.Computer.FileSystem.ReadAllText(FileName);
                    strFile = des.Decrypt(strFile);
                    My.MyWebExtension.Computer.FileSystem.WriteAllText(FileName, strFile, false);
                    return "Done";
                }
                return "ERR: File Does Not Exist";
            }
            catch (Exception ex)
            {
                return "ERR: " + ex.Message;
            }

        }
        /// <summary>
        /// Appends "General /// time /// client address /// user/// message" to ManagerLog.txt
        /// unless another file is given. Username is passed by ref and replaced with its decrypted
        /// form, so the caller's variable changes.
        /// </summary>
        public void LogGeneral(string Message, [Optional, DefaultParameterValue("No User")] ref string Username, string FileName = "$//NONE\\\\$")
        {
            // "No User" is the default and is logged as it stands. Any other value is assumed to
            // be encrypted.
            if (Operators.CompareString(Username, "No User", false) != 0)
            {
                Username = des.Decrypt(Username);
            }

            // This sentinel marks "no file given"; it is the same sentinel that EditUser treats as
            // "keep password".
            if (Operators.CompareString(FileName, "$//NONE\\\\$", false) == 0)
            {
                FileName = strMainDirectory + "\\ManagerLog.txt";
            }
            // Needs HttpContext.Current, so this works only while a web request is being handled.
            string userHostAddress = HttpContext.Current.Request.UserHostAddress;
            bool append = false;
            // An existing file is appended to, and a missing one is created.
            if (File.Exists(FileName))
            {
                append = true;
            }

            StreamWriter writer = new StreamWriter(FileName, append);
            writer.WriteLine("General /// " + DateAndTime.Now + " /// " + userHostAddress + " /// " + Username + "/// " + Message);
            writer.Close();
        }

        /// <summary>
        /// Same as LogGeneral, but the line starts with "Failure". It also decrypts the ref
        /// Username and falls back to ManagerLog.txt.
        /// </summary>
        public void LogFailure(string Message, [Optional, DefaultParameterValue("No User")] ref string Username, string FileName = "$//NONE\\\\$")
        {
            if (Operators.CompareString(Username, "No User", false) != 0)
            {
                Username = des.Decrypt(Username);
            }

            if (Operators.CompareString(FileName, "$//NONE\\\\$", false) == 0)
            {
                FileName = strMainDirectory + "\\ManagerLog.txt";
            }
            string userHostAddress = HttpContext.Current.Request.UserHostAddress;
            bool append = false;
            if (File.Exists(FileName))
            {
                append = true;
            }

            StreamWriter writer = new StreamWriter(FileName, append);
            writer.WriteLine("Failure /// " + DateAndTime.Now + " /// " + userHostAddress + " /// " + Username + "/// " + Message);
            writer.Close();
        }
    }
}
