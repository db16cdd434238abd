using System;
using System.IO;
using System.Linq;
using System.Text.RegularExpressions;
using System.Threading;
using System.Windows.Forms;
using PrintString_namepsace;
using Xunit;

// Mono's Windows Forms is not meant for forms on several threads at once.
[assembly: CollectionBehavior(DisableTestParallelization = true)]

public class PrintStringTests
{
    // What setup.sh's default queue prints lands in this file.
    const string Printed = "/tmp/PrintFile.ps";

    static readonly string LongText = string.Join(" ", Enumerable.Range(0, 3000).Select(i => "word" + i));

    // Prints the text, answering the print dialog from a timer that ticks inside it.
    static void PrintAnswering(Func<Form, IButtonControl> button)
    {
        File.Delete(Printed);
        using (var timer = new System.Windows.Forms.Timer { Interval = 200 })
        {
            timer.Tick += (sender, e) =>
            {
                Form dialog = Application.OpenForms.Cast<Form>().FirstOrDefault(f => f.Text == "Print");
                if (dialog == null)
                    return;
                timer.Stop();
                button(dialog).PerformClick();
            };
            timer.Start();
            new PrintString(LongText).Print();
        }
    }

    [Fact]
    public void OkPrintsTheTextOverSeveralPages()
    {
        PrintAnswering(dialog => dialog.AcceptButton);
        string postScript = "";
        for (int i = 0; i < 150 && !postScript.Contains("%%EOF"); i++)
        {
            Thread.Sleep(200);
            postScript = File.Exists(Printed) ? File.ReadAllText(Printed) : "";
        }
        Assert.True(Regex.Matches(postScript, "^%%Page:", RegexOptions.Multiline).Count > 1);
    }

    [Fact]
    public void CancelPrintsNothing()
    {
        PrintAnswering(dialog => dialog.CancelButton);
        Thread.Sleep(3000);
        Assert.False(File.Exists(Printed));
    }
}
