using System;
using System.Drawing;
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

    // Prints, answering the print dialog from a timer that ticks inside it.
    static void PrintAnswering(PrintString printer, Func<Form, IButtonControl> button)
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
            printer.Print();
        }
    }

    // Waits for the printed PostScript and counts its pages.
    static int PrintedPages()
    {
        string postScript = "";
        for (int i = 0; i < 150 && !postScript.Contains("%%EOF"); i++)
        {
            Thread.Sleep(200);
            postScript = File.Exists(Printed) ? File.ReadAllText(Printed) : "";
        }
        return Regex.Matches(postScript, "^%%Page:", RegexOptions.Multiline).Count;
    }

    [Fact]
    public void OkPrintsTheTextOverSeveralPages()
    {
        PrintAnswering(new PrintString(LongText), dialog => dialog.AcceptButton);
        Assert.True(PrintedPages() > 1);
    }

    [Fact]
    public void OkEndsAfterOnePageWithNoTextOrALineTallerThanThePage()
    {
        PrintAnswering(new PrintString(), dialog => dialog.AcceptButton);
        Assert.Equal(1, PrintedPages());

        // On a thread of its own, so that a print that never ends fails the test.
        var tall = new PrintString("Tall", new Font(FontFamily.GenericSerif, 1000));
        var printing = new Thread(() => PrintAnswering(tall, dialog => dialog.AcceptButton)) { IsBackground = true };
        printing.Start();
        Assert.True(printing.Join(60000));
        Assert.Equal(1, PrintedPages());
    }

    [Fact]
    public void CancelPrintsNothing()
    {
        PrintAnswering(new PrintString(LongText), dialog => dialog.CancelButton);
        Thread.Sleep(3000);
        Assert.False(File.Exists(Printed));
    }
}
