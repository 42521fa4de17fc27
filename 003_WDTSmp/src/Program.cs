/*
 * Starts the WDTSmp form on the Windows Forms message loop.
 */
using System.Windows.Forms;

namespace WDTSmp
{
    static class Program
    {
        static void Main()
        {
            Application.Run(new WDTSmp());
        }
    }
}
