/*
 * Entry point: creates an RS instance and passes it the command-line arguments.
 */
using MTDLLCs;

namespace RSSample
{
    class Program
    {
        static void Main(string[] args)
        {
            RS demo = new RS();
            demo.Run(args);
        }
    }
}
