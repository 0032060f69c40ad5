// STAND-IN: replaces the ActiveX host of the 3-D model preview control, a renderer that does
// not exist outside Windows and COM. It renders nothing: it fills itself with its BackColor and
// writes the name of the loaded model file on it, so a screen capture shows which model was
// chosen. Only the members that the forms and their designers use are here.
namespace AxVorschau8Lib
{
    using System.ComponentModel;
    using System.Drawing;
    using System.Windows.Forms;

    public class AxVorschau8 : Control, ISupportInitialize
    {
        private string fileName;

        /// <summary>The persisted control state that the designers hand over; it is kept, not read.</summary>
        public AxHost.State OcxState { get; set; }

        /// <summary>The model file (.3dm) shown by the preview.</summary>
        public string FileName
        {
            get { return fileName; }
            set { fileName = value; Invalidate(); }
        }

        public void BeginInit()
        {
        }

        public void EndInit()
        {
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            e.Graphics.Clear(BackColor);
            string name = fileName ?? "";
            name = name.Substring(name.LastIndexOfAny(new[] { '\\', '/' }) + 1);
            if (name.EndsWith(".3dm"))
            {
                name = name.Substring(0, name.Length - 4);
            }
            TextRenderer.DrawText(e.Graphics, name, Font, ClientRectangle, Color.Black,
                TextFormatFlags.HorizontalCenter | TextFormatFlags.VerticalCenter | TextFormatFlags.WordBreak);
        }
    }
}
