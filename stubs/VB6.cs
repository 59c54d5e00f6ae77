// Stand-in for the Visual Basic 6 compatibility library: twip and point conversions and the
// control arrays the upgraded forms use. A control array numbers its controls and raises their
// events with the control as sender, so one handler serves them all.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Windows.Forms;
using Microsoft.VisualBasic.CompilerServices;

namespace Microsoft.VisualBasic.Compatibility.VB6
{
    public enum ScaleMode { Twips = 1, Points = 2, Pixels = 3 }

    [StandardModule]
    public static class Support
    {
        /// <summary>Pixels per inch of the screen the forms are laid out for.</summary>
        private const double PixelsPerInch = 96;

        /// <summary>
        /// The resolution is fixed at 96 pixels per inch, so 1440 twips always give 96 pixels,
        /// whereas the library's conversions use the screen's actual resolution.
        /// </summary>
        public static double TwipsToPixelsX(double twips) { return twips * PixelsPerInch / 1440; }
        public static double TwipsToPixelsY(double twips) { return twips * PixelsPerInch / 1440; }
        public static double PixelsToTwipsX(double pixels) { return pixels * 1440 / PixelsPerInch; }
        public static double PixelsToTwipsY(double pixels) { return pixels * 1440 / PixelsPerInch; }

        public static float ToPixelsY(double value, ScaleMode fromScale)
        {
            switch (fromScale)
            {
                case ScaleMode.Twips: return (float)TwipsToPixelsY(value);
                case ScaleMode.Points: return (float)(value * PixelsPerInch / 72);
                case ScaleMode.Pixels: return (float)value;
                default: throw new ArgumentOutOfRangeException("fromScale");
            }
        }
    }

    public abstract class ControlArray<T> : Component, ISupportInitialize where T : Control
    {
        private readonly Dictionary<short, T> controls = new Dictionary<short, T>();

        protected ControlArray() { }
        protected ControlArray(IContainer container) { container.Add(this); }

        public void SetIndex(T control, short index)
        {
            controls[index] = control;
            Hook(control);
        }

        public short GetIndex(T control)
        {
            foreach (KeyValuePair<short, T> pair in controls)
                if (pair.Value == control) return pair.Key;
            throw new ArgumentException("The control is not in this array.", "control");
        }

        public T this[short index] { get { return controls[index]; } }

        protected virtual void Hook(T control) { }

        public void BeginInit() { }
        public void EndInit() { }
    }

    public class LabelArray : ControlArray<Label>
    {
        public LabelArray() { }
        public LabelArray(IContainer container) : base(container) { }
    }

    public class TextBoxArray : ControlArray<TextBox>
    {
        public event EventHandler TextChanged;
        public event EventHandler DoubleClick;

        public TextBoxArray() { }
        public TextBoxArray(IContainer container) : base(container) { }

        protected override void Hook(TextBox control)
        {
            // Only TextChanged and DoubleClick are forwarded here, whereas the library's
            // TextBoxArray exposes the other TextBox events as well.
            control.TextChanged += (s, e) => { if (TextChanged != null) TextChanged(s, e); };
            control.DoubleClick += (s, e) => { if (DoubleClick != null) DoubleClick(s, e); };
        }
    }

    public class RadioButtonArray : ControlArray<RadioButton>
    {
        public event EventHandler CheckedChanged;

        public RadioButtonArray() { }
        public RadioButtonArray(IContainer container) : base(container) { }

        protected override void Hook(RadioButton control)
        {
            control.CheckedChanged += (s, e) => { if (CheckedChanged != null) CheckedChanged(s, e); };
        }
    }
}
