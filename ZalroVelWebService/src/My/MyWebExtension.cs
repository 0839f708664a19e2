using Microsoft.VisualBasic.Devices;

namespace ZalroVel_Web_Service.My
{
    /// <summary>
    /// The My.Computer helper that a Visual Basic web project gets and a C# one does not.
    /// </summary>
    internal static class MyWebExtension
    {
        private static readonly ServerComputer computer = new ServerComputer();

        public static ServerComputer Computer
        {
            get { return computer; }
        }
    }
}
