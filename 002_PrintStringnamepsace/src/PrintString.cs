using System.Windows.Forms;
using System.Drawing;
using System.Drawing.Printing;

namespace PrintString_namepsace
{
    public class PrintString
    {
        private System.Drawing.Printing.PrintDocument printDocument1 { get; set; }
        private PrintDialog printDialog1 { get; set; }
        private string textToPrint { get; set; } = "";
        private Font textFont { get; set; } = Control.DefaultFont;
        private Color textColor { get; set; } = Control.DefaultForeColor;

        public PrintString()
        {
            InitializeComponents();
        }
        /// <summary>
        /// Font and colour default to the control defaults; the parameterless constructor also
        /// leaves the text empty.
        /// </summary>
        public PrintString(string text)
            : this()
        {
            textToPrint = text;
        }
        public PrintString(string text, Font font)
            : this(text)
        {
            textFont = font;
        }
        public PrintString(string text, Font font, Color color)
            : this(text, font)
        {
            textColor = color;
        }
        private void InitializeComponents()
        {
            printDocument1 = new PrintDocument();
            printDialog1 = new PrintDialog();

            printDocument1.PrintPage += new PrintPageEventHandler(this.printDocument1_PrintPage);
            printDialog1.Document = printDocument1;
            printDialog1.UseEXDialog = true;
        }
        private void printDocument1_PrintPage(object sender, PrintPageEventArgs e)
        {
            int chars = 0;
            int lines = 0;
            Brush brush = new SolidBrush(textColor);
            // LineLimit stops partial lines at the bottom, so chars from MeasureString matches
            // what DrawString shows.
            StringFormat format = new StringFormat(StringFormatFlags.LineLimit);

            e.Graphics.MeasureString(textToPrint, textFont, e.MarginBounds.Size, format, out chars, out lines);
            e.Graphics.DrawString(textToPrint, textFont, brush, e.MarginBounds, format);
            brush.Dispose();
            format.Dispose();

            // Drop the characters that fit on this page so the next PrintPage call starts where
            // this one stopped; the text field is consumed, so calling Print a second time prints
            // nothing.
            textToPrint = textToPrint.Substring(chars);

            // Printing continues page by page until the remaining text is empty, or stops when not
            // even one line fits between the margins, since no later page would take any more.
            e.HasMorePages = chars > 0 && textToPrint.Length > 0;
        }

        public void Print()
        {
            if (printDialog1.ShowDialog() == System.Windows.Forms.DialogResult.OK)
            {
                printDocument1.Print();
            }
        }

    }
}
