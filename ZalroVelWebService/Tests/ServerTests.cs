/*
 * Exercises the server-control, mission, settings and ban calls and checks the files they leave in
 * ServerFolder. Settings builds a two-table DataSet, which SaveSettingsXML stores. StartedConfig
 * starts the server, captures the server.cfg that start wrote, stops the server and waits for the
 * status to report it stopped, so the next start is accepted. UseVersion edits Web.config to
 * switch the config format and waits until the service reports the new value.
 */
using System.Data;
using System.IO;
using Xunit;

namespace ZalroVel_Web_Service.Tests
{
    /// <summary>
    /// Shares a collection name with UserTests, so xUnit runs all of these tests one at a time
    /// against the single host and data folder.
    /// </summary>
    [Collection("Hosted service")]
    public class ServerTests : HostedService
    {
        private static DataSet Settings()
        {
            var settings = new DataSet();
            DataTable config = settings.Tables.Add("ConfigSettings");
            foreach (string column in new[] { "ServerName", "Password", "AdminPassword", "MaxPlayers", "Persistent", "PORT", "MODS", "MOTD" })
                config.Columns.Add(column);
            // Values line up with the columns above by position. The test expects MOTD
            // "Hello|World" to split at the bar into two motd[] entries, and Persistent "False" to
            // become persistent = 0.
            config.Rows.Add("Both Forms", "join", "boss", "8", "False", "2302", "", "Hello|World");
            DataTable missions = settings.Tables.Add("Missions");
            foreach (string column in new[] { "Mission Name", "Param 1", "Param 2", "Difficulty" })
                missions.Columns.Add(column);
            // Cadet here and Veteran on the next row give cadetMode 1 and 0 in the first format,
            // and lower-case difficulty lines in the second.
            missions.Rows.Add("one.Island", "1", "2", "Cadet");
            missions.Rows.Add("two.Island", "3", "4", "Veteran");
            return settings;
        }

        private string StartedConfig(string[] admin)
        {
            // Deleting first guarantees that the file read below was written by this start.
            File.Delete(Path.Combine(ServerFolder, "server.cfg"));
            Assert.Equal("Success", ws.StartServer(admin[0], admin[1]));
            // A second start is answered with a different message, which confirms the first start
            // actually has a process running.
            Assert.Equal("Process currently running", ws.StartServer(admin[0], admin[1]));
            string config = ServerFile("server.cfg");
            Assert.True(ws.StopServer(admin[0], admin[1]));
            // Element 0 of the status is the running flag. Waiting for "False" keeps the next
            // StartedConfig from getting "Process currently running".
            WaitUntil(() => ws.ServerStatus(admin[0], admin[1])[0] == "False");
            return config;
        }

        /// <summary>Sets ZalrovelVersion in the hosted application's Web.config; the host reloads it.</summary>
        private void UseVersion(string version)
        {
            string webConfig = Path.Combine(DataFolder, "app", "Web.config");
            string text = File.ReadAllText(webConfig);
            // The pattern matches only the value attribute of the ZalrovelVersion key, so the rest
            // of the file is written back unchanged.
            File.WriteAllText(webConfig, System.Text.RegularExpressions.Regex.Replace(text, "key=\"ZalrovelVersion\" value=\"[^\"]*\"", "key=\"ZalrovelVersion\" value=\"" + version + "\""));
            // While the host reloads the application, calls may fail.
            WaitUntil(() =>
            {
                // Calls that throw while the application reloads count as not ready yet instead of
                // failing the test.
                try { return ws.ZalrovelVersion() == version; }
                catch (System.Exception) { return false; }
            });
        }

        [Fact]
        public void StartServerWritesTheConfigInTheZalrovelAndZalrovel2Forms()
        {
            string[] admin = { E(Admin), E(AdminPassword) };
            Assert.True(ws.SaveSettingsXML(admin[0], admin[1], Settings()));

            string config = StartedConfig(admin);
            Assert.Contains("hostname = \"Both Forms\";", config);
            Assert.Contains("persistent = 0;", config);
            // The expected text has a bare \n after the opening brace but \r\n after each entry;
            // the assertion depends on that exact mix.
            Assert.Contains("motd[] = {\n\"Hello\",\r\n\"World\",\r\n};", config);
            Assert.Contains("class Mission0\r\n{\r\n   template=one.Island;\r\n   param1=1;\r\n   param2=2;\r\n   cadetMode = 1;\r\n};", config);
            Assert.Contains("class Mission1\r\n{\r\n   template=two.Island;\r\n   param1=3;\r\n   param2=4;\r\n   cadetMode = 0;\r\n};", config);

            try
            {
                UseVersion("ZALROVEL2");
                config = StartedConfig(admin);
                Assert.Contains("class Mission0\r\n{\r\n   template=one.Island;\r\n   difficulty = cadet;\r\n};", config);
                Assert.Contains("class Mission1\r\n{\r\n   template=two.Island;\r\n   difficulty = veteran;\r\n};", config);
                Assert.DoesNotContain("param1", config);
            }
            finally
            {
                // Restores the first format in finally, so a failed assertion cannot leave later
                // tests reading the second form.
                UseVersion("ZALROVEL");
            }
        }

        [Fact]
        public void CallsBelowTheirLevelAreRefused()
        {
            string[] admin = { E(Admin), E(AdminPassword) };
            string[] helper = User("helper", 1), banner = User("banner", 2);
            Assert.True(ws.SaveSettingsXML(admin[0], admin[1], Settings()));
            // The admin save just above succeeds with the same data, so this false is a refusal at
            // level 2.
            Assert.False(ws.SaveSettingsXML(banner[0], banner[1], Settings()));

            Assert.Equal("Failed", ws.StartServer(helper[0], helper[1]));
            Assert.Equal("Failed", ws.StartTSServer(helper[0], helper[1]));
            // A banner can start the server but cannot stop it, so StopStandIns below kills the
            // process instead.
            Assert.Equal("Success", ws.StartServer(banner[0], banner[1]));
            Assert.False(ws.StopServer(banner[0], banner[1]));
            // Level 1 may read the status, and it reads True because the banner's start is still
            // running.
            Assert.Equal("True", ws.ServerStatus(helper[0], helper[1])[0]);
            // An unknown user gets a three-element reply saying Invalid User, not an exception.
            Assert.Equal(new[] { "False", "Invalid User", "" }, ws.ServerStatus(E("nobody"), E("pw")));
            StopStandIns();

            Assert.Null(ws.GetSettingsXML(banner[0], banner[1]));
            Assert.Equal(new[] { "Failure", "User Not Verified" }, ws.ShowMissions(banner[0], banner[1]));
            string strReturn = "";
            // Upload answers with the text "True" or "False"; the proxy signature requires the ref
            // message argument.
            Assert.Equal("False", ws.UploadFile(banner[0], banner[1], "a.pbo", new byte[] { 1 }, ref strReturn));
            Assert.False(ws.DeleteMission(banner[0], banner[1], "a"));
            // Refused ban calls return null rather than an error message.
            Assert.Null(ws.BanGetList(helper[0], helper[1]));
            Assert.Null(ws.BanAddUser(helper[0], helper[1], "12345678"));
            Assert.Null(ws.BanRemoveUser(helper[0], helper[1], "12345678"));
        }

        [Fact]
        public void AnUploadTakesSpacesForUnderscoresAndDeleteMissionRemovesItOnce()
        {
            string[] admin = { E(Admin), E(AdminPassword) };
            string strReturn = "";
            Assert.Equal("True", ws.UploadFile(admin[0], admin[1], "my_new_mission.Island.pbo", new byte[] { 1, 2, 3 }, ref strReturn));
            // Underscores in the uploaded name become spaces on disk. The constructor emptied
            // MPMissions beforehand, so the listing holds exactly this one file.
            Assert.Equal(new[] { "my new mission.Island.pbo" }, System.Array.ConvertAll(Directory.GetFiles(Path.Combine(ServerFolder, "MPMissions")), Path.GetFileName));

            // DeleteMission takes the name without .pbo; the repeat call returns false because the
            // file is already gone.
            Assert.True(ws.DeleteMission(admin[0], admin[1], "my new mission.Island"));
            Assert.False(ws.DeleteMission(admin[0], admin[1], "my new mission.Island"));
        }

        [Fact]
        public void TheBanListKeepsAnIdOnceAndUnbanLeavesTheOthers()
        {
            string[] admin = { E(Admin), E(AdminPassword) };
            Assert.Equal("User 11111111 banned", ws.BanAddUser(admin[0], admin[1], "11111111"));
            ws.BanAddUser(admin[0], admin[1], "22222222");
            // Banning 11111111 again does not duplicate it, but the list below shows it after
            // 22222222. So a repeat ban moves the ID to the end, and each entry ends with "||".
            ws.BanAddUser(admin[0], admin[1], "11111111");
            Assert.Equal("22222222||11111111||", ws.BanGetList(admin[0], admin[1]));

            Assert.Equal("User 22222222 unbanned", ws.BanRemoveUser(admin[0], admin[1], "22222222"));
            // Unbanning 22222222 leaves only the other entry, still with its trailing "||".
            Assert.Equal("11111111||", ws.BanGetList(admin[0], admin[1]));
            // GetLogs takes no credentials and answers a missing file with a message rather than
            // null.
            Assert.Equal("Log file not found", ws.GetLogs("missing.txt"));
        }
    }
}
