/*
 * Shared base for the hosted-service tests. xUnit builds a new test-class instance for every test,
 * so this constructor runs each time: it kills the named server processes, deletes the server's
 * data files and uploaded missions, and adds the Admin account as tempadministrator. The helpers
 * encrypt every argument with des before the proxy ws sends it. They also build dated AddUser
 * calls, read files back from ServerFolder and poll for state that changes in the background.
 */
using System;
using System.Diagnostics;
using System.IO;
using System.Linq;
using System.Threading;
using Proxy = ZalroVel_Manager.com.galmerel.zalrovel.ZalrovelWebService;

namespace ZalroVel_Web_Service.Tests
{
    /// <summary>
    /// The web service as .ci/run and its start script host it, called through the Manager's proxy,
    /// each test from fresh data with one administrator added by the first-user branch.
    /// </summary>
    public abstract class HostedService
    {
        public const string Url = "http://127.0.0.1:8085/armawebservice/service1.asmx";
        public const string DataFolder = "/var/tmp/zalrovel";
        public const string ServerFolder = DataFolder + "/server";
        public const string Admin = "admin", AdminPassword = "admin password";

        /// <summary>
        /// Static because every test sends its strings through this one instance, built from a
        /// 24-byte key and an 8-byte IV.
        /// </summary>
        protected static readonly TripleDES des = new TripleDES(
            Enumerable.Range(1, 24).Select(i => (byte)i).ToArray(), Enumerable.Range(1, 8).Select(i => (byte)i).ToArray());
        protected readonly Proxy ws = new Proxy { Url = Url };

        protected HostedService()
        {
            StopStandIns();
            // Removing Users.xml is what makes the tempadministrator AddUser below succeed;
            // File.Delete does nothing when the file is already absent.
            foreach (string name in new[] { "Users.xml", "ServerSettings2.xml", "ban.txt", "server.cfg", "server_template.cfg", "zalrovel_server.rpt" })
                File.Delete(Path.Combine(ServerFolder, name));
            foreach (string mission in Directory.GetFiles(Path.Combine(ServerFolder, "MPMissions")))
                File.Delete(mission);
            // Level 4 indexes "Level 4 - Administrator"; any reply other than "User Added" stops
            // the test before its body runs.
            if (AddUser("tempadministrator", "password", Admin, AdminPassword, 4) != "User Added")
                throw new InvalidOperationException("The first user was not added");
        }

        protected static void StopStandIns()
        {
            foreach (Process running in Process.GetProcessesByName("zalrovel_server").Concat(Process.GetProcessesByName("ts3server_win32")))
                running.Kill();
        }

        protected static string E(string text)
        {
            return des.Encrypt(text);
        }

        protected static string Date(int daysFromNow)
        {
            // Local time shifted by whole days and formatted with 24-hour time. The defaults of -1
            // and 30 in AddUser give a user whose start is yesterday and whose stop is a month
            // ahead, so the login is valid now.
            return DateTime.Now.AddDays(daysFromNow).ToString("yyyy-MM-dd HH:mm:ss");
        }

        protected string ModifyUser(string by, string byPassword, string function, string user, string password, string level, string start, string stop)
        {
            // All eight fields are encrypted, including the function name, level text and dates,
            // not only the credentials.
            return ws.ModifyUser(E(by), E(byPassword), E(function), E(user), E(password), E(level), E(start), E(stop));
        }

        protected string AddUser(string by, string byPassword, string user, string password, int level, int startDays = -1, int stopDays = 30)
        {
            // The int level indexes this array, so only 0 to 4 are accepted; 5 throws
            // IndexOutOfRangeException.
            string[] levels = { "Level 0 - View Only", "Level 1 - Helper", "Level 2 - Banner", "Level 3 - Manager", "Level 4 - Administrator" };
            return ModifyUser(by, byPassword, "AddUser", user, password, levels[level], Date(startDays), Date(stopDays));
        }

        /// <summary>Adds a user as the administrator and returns the credentials the proxy sends.</summary>
        protected string[] User(string name, int level)
        {
            AddUser(Admin, AdminPassword, name, name + " password", level);
            // Returns the encrypted pair so callers can pass it straight to ws methods; the
            // AddUser reply is not checked here.
            return new[] { E(name), E(name + " password") };
        }

        protected static string ServerFile(string name)
        {
            return File.ReadAllText(Path.Combine(ServerFolder, name));
        }

        protected static void WaitUntil(Func<bool> condition)
        {
            // Polls at most 600 times, 100 ms apart, so about a minute. The final check lets a
            // condition that turns true during the last sleep still pass.
            for (int i = 0; i < 600 && !condition(); i++)
                Thread.Sleep(100);
            if (!condition()) throw new TimeoutException();
        }
    }
}
