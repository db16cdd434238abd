using System.Drawing;
using PrintString_namepsace;

// Prints its command-line text over as many pages as it needs, in 12 point serif, dark blue.
class Program
{
    static void Main(string[] args)
    {
        new PrintString(string.Join(" ", args), new Font(FontFamily.GenericSerif, 12), Color.DarkBlue).Print();
    }
}
