/*
 * Starts the MTSample form on the Windows Forms message loop.
 */
using System.Windows.Forms;

namespace MTSample
{
    static class Program
    {
        static void Main()
        {
            Application.Run(new MTSample());
        }
    }
}
