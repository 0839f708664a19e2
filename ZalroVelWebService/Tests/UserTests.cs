/*
 * Covers user management through ModifyUser and login through CheckUser. CheckUser returns the
 * user's level for a valid login, -2 for a refused one, and -1 once Users.xml is deleted. The
 * first test deletes the file the constructor created so it can drive the first-user branch again.
 * The other tests add users as Admin and check duplicates, dates, levels, edits, deletion and
 * simultaneous logins.
 */
using System.IO;
using System.Linq;
using System.Threading.Tasks;
using Xunit;

namespace ZalroVel_Web_Service.Tests
{
    [Collection("Hosted service")]
    public class UserTests : HostedService
    {
        [Fact]
        public void TheFirstUserBranchTakesOnlyAWholeAddUserAndClosesOnceUsersExist()
        {
            File.Delete(Path.Combine(ServerFolder, "Users.xml"));
            // With no Users.xml, the temporary credentials give -1 rather than the -2 of a refused
            // login.
            Assert.Equal(-1, ws.CheckUser(E("tempadministrator"), E("password")));
            // An empty level makes this AddUser incomplete, so it returns null. The EditUser below
            // is refused the same way, and neither call writes the file.
            Assert.Null(ModifyUser("tempadministrator", "password", "AddUser", "first", "pw", "", Date(-1), Date(1)));
            Assert.Null(ModifyUser("tempadministrator", "password", "EditUser", "first", "pw", "Level 4 - Administrator", Date(-1), Date(1)));
            Assert.False(File.Exists(Path.Combine(ServerFolder, "Users.xml")));

            Assert.Equal("User Added", AddUser("tempadministrator", "password", "first", "pw", 4));
            // The stored file does not begin with '<', so it is not plain XML on disk.
            Assert.NotEqual("<", ServerFile("Users.xml").Substring(0, 1));
            Assert.Equal(4, ws.CheckUser(E("first"), E("pw")));
            // Once a user exists, the temporary credentials fail to log in and can no longer add
            // users.
            Assert.Equal(-2, ws.CheckUser(E("tempadministrator"), E("password")));
            Assert.Null(AddUser("tempadministrator", "password", "second", "pw", 4));
        }

        [Fact]
        public void LoginTakesTheLevelFromTheAdminLevelOnlyWithinTheDatesAndWithThePassword()
        {
            Assert.Equal("User Added", AddUser(Admin, AdminPassword, "manager", "pw", 3));
            // Start -30 and stop -1 days makes this user already expired. The next user starts
            // tomorrow, so both are refused at login even with the right password.
            Assert.Equal("User Added", AddUser(Admin, AdminPassword, "expired", "pw", 3, -30, -1));
            Assert.Equal("User Added", AddUser(Admin, AdminPassword, "future", "pw", 3, 1, 30));

            Assert.Equal(3, ws.CheckUser(E("manager"), E("pw")));
            Assert.Equal(-2, ws.CheckUser(E("manager"), E("wrong")));
            Assert.Equal(-2, ws.CheckUser(E("expired"), E("pw")));
            Assert.Equal(-2, ws.CheckUser(E("future"), E("pw")));
            Assert.Equal(-2, ws.CheckUser(E("nobody"), E("pw")));
        }

        [Fact]
        public void AddUserRefusesADuplicateABadDateAStartAfterTheStopAndANonAdministrator()
        {
            string[] manager = User("manager", 3);
            // The same name with a different level is still a duplicate.
            Assert.Equal("User already exists. Add User aborted", AddUser(Admin, AdminPassword, "manager", "pw", 1));
            Assert.Equal("Date not valid. User Add aborted", ModifyUser(Admin, AdminPassword, "AddUser", "x", "pw", "Level 1 - Helper", "not a date", Date(1)));
            Assert.Equal("Start Date must be BEFORE Stop Date", AddUser(Admin, AdminPassword, "x", "pw", 1, 5, 1));
            // A level-3 manager can neither add nor list users. Only the administrator sees both
            // rows, Admin and manager.
            Assert.Null(AddUser("manager", "manager password", "x", "pw", 1));
            Assert.Null(ws.GetUsers(manager[0], manager[1]));
            Assert.Equal(2, ws.GetUsers(E(Admin), E(AdminPassword)).Rows.Count);
        }

        [Fact]
        public void EditUserWithoutANewPasswordKeepsItAndDeleteUserRemovesTheUser()
        {
            User("manager", 3);
            // Passing the marker $//NONE\\$ (the C# literal's value) as the password keeps the
            // stored one, so the old password logs in at the new level 2.
            Assert.Equal("User Modifed", ModifyUser(Admin, AdminPassword, "EditUser", "manager", "$//NONE\\\\$", "Level 2 - Banner", Date(-1), Date(1)));
            Assert.Equal(2, ws.CheckUser(E("manager"), E("manager password")));

            // DeleteUser still takes all eight fields, here with an empty level and the same
            // marker as the password.
            Assert.Equal("User manager Deleted", ModifyUser(Admin, AdminPassword, "DeleteUser", "manager", "$//NONE\\\\$", "", Date(-1), Date(1)));
            Assert.Equal(-2, ws.CheckUser(E("manager"), E("manager password")));
        }

        [Fact]
        public void LoginsThatComeTogetherAllReadTheUsers()
        {
            // Sixteen separate proxy instances call CheckUser in parallel so that concurrent reads
            // of the users file are exercised. Every one must return 4, and a single call
            // afterwards must still succeed.
            Task<int>[] logins = Enumerable.Range(0, 16).Select(i => Task.Run(() =>
                new ZalroVel_Manager.com.galmerel.zalrovel.ZalrovelWebService { Url = Url }.CheckUser(E(Admin), E(AdminPassword)))).ToArray();
            Assert.All(logins, login => Assert.Equal(4, login.Result));
            Assert.Equal(4, ws.CheckUser(E(Admin), E(AdminPassword)));
        }
    }
}
