// Stand-in for the few gdi32, user32 and hhctrl calls the demo makes. A device context is a
// number behind which a System.Drawing.Graphics stands; pens and brushes are numbered objects.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Drawing2D;

namespace Win32Stub
{
    public static class Gdi
    {
        private class DeviceContext
        {
            public Graphics Graphics;
            public Font Font;
            public int Pen, Brush;
            public int BkMode = 2;
            public Color TextColor = Color.Black;
            public Point Position;
        }

        private class HatchSpec
        {
            public HatchStyle Style;
            public Color Color;
        }

        private static readonly Dictionary<int, DeviceContext> contexts = new Dictionary<int, DeviceContext>();
        private static readonly Dictionary<int, object> objects = new Dictionary<int, object>();
        private static int nextHandle = 1;
        private static readonly int stockPen = Add(new Pen(Color.Black));
        private static readonly int stockBrush = Add(new SolidBrush(Color.White));

        private static readonly HatchStyle[] hatchStyles =
        {
            HatchStyle.Horizontal, HatchStyle.Vertical, HatchStyle.ForwardDiagonal,
            HatchStyle.BackwardDiagonal, HatchStyle.Cross, HatchStyle.DiagonalCross
        };

        private static int Add(object value)
        {
            lock (objects)
            {
                int handle = nextHandle++;
                objects[handle] = value;
                return handle;
            }
        }

        /// <summary>Gives a number to a Graphics, as a window's device context; text uses font.</summary>
        public static int GetDC(Graphics graphics, Font font)
        {
            int handle = Add(null);
            lock (contexts) contexts[handle] = new DeviceContext { Graphics = graphics, Font = font, Pen = stockPen, Brush = stockBrush };
            return handle;
        }

        public static void ReleaseDC(int hdc)
        {
            lock (contexts) contexts.Remove(hdc);
            lock (objects) objects.Remove(hdc);
        }

        private static DeviceContext Dc(int hdc)
        {
            lock (contexts)
            {
                DeviceContext dc;
                return contexts.TryGetValue(hdc, out dc) ? dc : null;
            }
        }

        private static object Get(int handle)
        {
            lock (objects)
            {
                object value;
                return objects.TryGetValue(handle, out value) ? value : null;
            }
        }

        public static int CreateHatchBrush(int style, int oleColor)
        {
            if (style < 0 || style >= hatchStyles.Length) return 0;
            return Add(new HatchSpec { Style = hatchStyles[style], Color = ColorTranslator.FromOle(oleColor) });
        }

        public static int CreatePen(int style, int width, int oleColor)
        {
            // Styles other than 1 and 2 give a solid pen, so GDI's null pen, which draws nothing,
            // draws a solid line here.
            Pen pen = new Pen(ColorTranslator.FromOle(oleColor), Math.Max(width, 1));
            if (style == 1) pen.DashStyle = DashStyle.Dash;
            else if (style == 2) pen.DashStyle = DashStyle.Dot;
            return Add(pen);
        }

        /// <summary>Selects a pen or brush into the context and returns the one it replaces.</summary>
        public static int SelectObject(int hdc, int handle)
        {
            DeviceContext dc = Dc(hdc);
            object value = Get(handle);
            if (dc == null || value == null) return 0;
            int previous;
            if (value is Pen) { previous = dc.Pen; dc.Pen = handle; }
            else { previous = dc.Brush; dc.Brush = handle; }
            return previous;
        }

        public static int DeleteObject(int handle)
        {
            if (handle == stockPen || handle == stockBrush) return 0;
            object value = Get(handle);
            if (value == null || Dc(handle) != null) return 0;
            lock (objects) objects.Remove(handle);
            IDisposable disposable = value as IDisposable;
            if (disposable != null) disposable.Dispose();
            return 1;
        }

        public static int SetBkMode(int hdc, int mode)
        {
            DeviceContext dc = Dc(hdc);
            if (dc == null) return 0;
            int previous = dc.BkMode;
            dc.BkMode = mode;
            return previous;
        }

        public static int SetTextColor(int hdc, int oleColor)
        {
            DeviceContext dc = Dc(hdc);
            if (dc == null) return -1;
            int previous = ColorTranslator.ToOle(dc.TextColor);
            dc.TextColor = ColorTranslator.FromOle(oleColor);
            return previous;
        }

        /// <summary>Fills with the selected brush and outlines with the selected pen.</summary>
        public static int Rectangle(int hdc, int left, int top, int right, int bottom)
        {
            DeviceContext dc = Dc(hdc);
            if (dc == null) return 0;
            Rectangle rect = System.Drawing.Rectangle.FromLTRB(left, top, right - 1, bottom - 1);
            object brush = Get(dc.Brush);
            HatchSpec hatch = brush as HatchSpec;
            if (hatch != null)
            {
                // The hatch gaps are filled with white because this stub has no SetBkColor,
                // whereas GDI uses the context's background colour, which is white only by
                // default.
                Color back = dc.BkMode == 1 ? Color.Transparent : Color.White;
                using (HatchBrush hb = new HatchBrush(hatch.Style, hatch.Color, back)) dc.Graphics.FillRectangle(hb, rect);
            }
            else if (brush is Brush) dc.Graphics.FillRectangle((Brush)brush, rect);
            dc.Graphics.DrawRectangle((Pen)Get(dc.Pen), rect);
            return 1;
        }

        public static int MoveToEx(int hdc, int x, int y)
        {
            DeviceContext dc = Dc(hdc);
            if (dc == null) return 0;
            dc.Position = new Point(x, y);
            return 1;
        }

        public static int LineTo(int hdc, int x, int y)
        {
            DeviceContext dc = Dc(hdc);
            if (dc == null) return 0;
            // The end point is drawn as well, whereas GDI's LineTo stops one pixel short of it.
            dc.Graphics.DrawLine((Pen)Get(dc.Pen), dc.Position, new Point(x, y));
            dc.Position = new Point(x, y);
            return 1;
        }

        /// <summary>Draws text in the rectangle; returns the text height, or 0 on failure.</summary>
        public static int DrawText(int hdc, string text, int length, int left, int top, int right, int bottom, int format)
        {
            DeviceContext dc = Dc(hdc);
            if (dc == null || text == null) return 0;
            if (length >= 0 && length < text.Length) text = text.Substring(0, length);
            using (StringFormat sf = new StringFormat())
            using (SolidBrush brush = new SolidBrush(dc.TextColor))
            {
                sf.Alignment = (format & 1) != 0 ? StringAlignment.Center : (format & 2) != 0 ? StringAlignment.Far : StringAlignment.Near;
                // Without this bit the text wraps at word breaks even when the word-break flag is
                // clear, whereas GDI wraps only with that flag.
                if ((format & 0x20) != 0)
                {
                    sf.FormatFlags |= StringFormatFlags.NoWrap;
                    if ((format & 4) != 0) sf.LineAlignment = StringAlignment.Center;
                    else if ((format & 8) != 0) sf.LineAlignment = StringAlignment.Far;
                }
                sf.HotkeyPrefix = (format & 0x800) != 0 ? System.Drawing.Text.HotkeyPrefix.None : System.Drawing.Text.HotkeyPrefix.Show;
                dc.Graphics.DrawString(text, dc.Font, brush, System.Drawing.RectangleF.FromLTRB(left, top, right, bottom), sf);
            }
            // This is one line's height even when the text has wrapped, whereas GDI returns the
            // height of all the drawn lines.
            return (int)Math.Ceiling(dc.Font.GetHeight(dc.Graphics));
        }

        /// <summary>Help viewer stand-in: opens the help file when it exists, else says it is missing.</summary>
        public static int HtmlHelp(int hwndCaller, string file, int command, int data)
        {
            // Command and data are ignored here, whereas the real HtmlHelp acts on the command and
            // returns a window handle, not 1 or 0.
            if (System.IO.File.Exists(file))
            {
                System.Diagnostics.Process.Start(file);
                return 1;
            }
            System.Windows.Forms.MessageBox.Show("Help file not found: " + file, "Help");
            return 0;
        }
    }
}
