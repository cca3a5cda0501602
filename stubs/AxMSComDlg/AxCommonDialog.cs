// Replacement for the common dialog ActiveX control (AxMSComDlg.AxCommonDialog), which is not to
// be had here: the open and save dialogs over Windows Forms' own, with the members 006 calls.
using System.ComponentModel;
using System.Windows.Forms;

namespace AxMSComDlg
{
    public class AxCommonDialog : Control, ISupportInitialize
    {
        public AxCommonDialog() => Visible = false;

        public string FileName { get; set; } = "";
        public string Filter { get; set; } = "";
        public string DefaultExt { get; set; } = "";
        public string DialogTitle { get; set; } = "";
        public string InitDir { get; set; } = "";
        public int Flags { get; set; }

        /// <summary>When set, a cancel raises VB error 32755.</summary>
        public bool CancelError { get; set; }

        /// <summary>The control's saved state, which this replacement does not use.</summary>
        public AxHost.State OcxState { get; set; }

        public void ShowOpen() => Show(new OpenFileDialog());

        public void ShowSave() => Show(new SaveFileDialog());

        void Show(FileDialog dialog)
        {
            using (dialog)
            {
                dialog.FileName = FileName;
                dialog.Filter = Filter;
                dialog.DefaultExt = DefaultExt;
                dialog.Title = DialogTitle;
                dialog.InitialDirectory = InitDir;
                if (dialog.ShowDialog() == DialogResult.OK) FileName = dialog.FileName;
                else if (CancelError) Microsoft.VisualBasic.Information.Err().Raise(32755, "CommonDialog", "Cancel was selected.");
            }
        }

        public void BeginInit() { }

        public void EndInit() { }
    }
}
