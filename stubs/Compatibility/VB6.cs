// Replacement for the VB6 compatibility library (Microsoft.VisualBasic.Compatibility), which is
// not to be had here: only the members the programs call.
using System.Collections.Generic;
using System.ComponentModel;
using System.Windows.Forms;
using Microsoft.VisualBasic.CompilerServices;

namespace Microsoft.VisualBasic.Compatibility.VB6
{
    [StandardModule]
    public static class Support
    {
        /// <summary>Twips in one pixel at 96 dots per inch.</summary>
        const double TwipsPerPixel = 1440.0 / 96.0;

        public static string Format(object expression, string style = "") => Strings.Format(expression, style);

        /// <summary>Modal 1 shows the form as a dialog owned by owner; any other value shows it modeless.</summary>
        public static void ShowForm(Form form, int modal, Form owner)
        {
            if (modal == 1) form.ShowDialog(owner);
            else form.Show(owner);
        }

        public static double TwipsToPixelsX(double twips) => twips / TwipsPerPixel;

        public static double PixelsToTwipsX(double pixels) => pixels * TwipsPerPixel;

        /// <summary>Sets the text of item index, adding empty items up to it.</summary>
        public static void SetItemString(ComboBox comboBox, int index, string text)
        {
            while (comboBox.Items.Count <= index) comboBox.Items.Add("");
            comboBox.Items[index] = text;
        }
    }

    /// <summary>A string that always holds its fixed length: shorter values are padded with spaces.</summary>
    public class FixedLengthString
    {
        readonly int length;
        string value;

        public FixedLengthString(int length)
        {
            this.length = length;
            Value = "";
        }

        public string Value
        {
            get => value;
            set => this.value = (value ?? "").Length > length ? value.Substring(0, length) : (value ?? "").PadRight(length);
        }
    }

    /// <summary>The labels of a VB6 control array, each under its index.</summary>
    public class LabelArray : Component, ISupportInitialize
    {
        readonly Dictionary<short, Label> labels = new Dictionary<short, Label>();

        public LabelArray(IContainer container) => container.Add(this);

        public void SetIndex(Label label, short index) => labels[index] = label;

        public void BeginInit() { }

        public void EndInit() { }
    }
}
