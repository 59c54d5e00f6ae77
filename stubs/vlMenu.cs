// Stand-in for the vlMenu ActiveX menu control. It styles the menus of the form its host sits on
// by owner-drawing every item with Windows Forms, and raises the control's events to the sinks
// advised through AxHost.ConnectionPointCookie.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Reflection;
using System.Runtime.InteropServices;
using System.Text;
using System.Windows.Forms;

namespace vlMenu
{
    public enum vlLanguage { vlEnglish, vlFrench, vlGerman, vlItalian, vlRussian, vlSpanish }

    public enum vlMenuIconSet
    {
        vlNone, vismoMenu16, vismoMenu20, vismoMenu24, Icon32bit, vismoMenu32,
        vlOffice1, vlOffice2, vlOffice3, vlOfficeXP, vlIconSetXP, vlIconSetOffice12,
        vlIconSetSkyline, vlSunRise, vlSnowFlakes
    }

    /// <summary>Highlight shapes; the customising window also sets values past the named ones.</summary>
    public enum vlHighlight { vlXPStyle, vlSquareCorners, vlHighlightStyleXP, vlHighlightStyleOffice12Fade }

    /// <summary>0 solid, 1 horizontal gradient, 2 vertical gradient, 3 raised, 4 sunken.</summary>
    public enum vlHighlightAppearance { }

    public enum vlTristateOptions { vlBooleanNo, tsDefault, tsDisabled }

    public enum vlBorder { vlBorderFlat, vl3D, vlBorderSqueeled }

    public enum vlTooltipStyle { vlStyleStandard, vlStyleBalloon }

    public enum vlDrawStage { vlPaintBackground, vlPaintForeground }

    public class CMenuItem
    {
        public string Caption { get; set; }
        public string MenuText { get; set; }
        public stdole.StdFont CaptionFont { get; set; }
        public string TooltTipText { get; set; }
        public stdole.StdPicture Picture { get; set; }
        public uint PictureBackColor { get; set; }
    }

    public class CMenuDataCollection : List<CMenuItem>
    {
    }

    public interface __VLMenuPlus
    {
        void ClearMenuHelp();
        void ShowMenuHelp(CMenuItem aMenuItem, ref string sHelpMessage);
        void DrawMenuItemEx(CMenuItem aMenuItem, int menuDC, bool bSelected, int cx, int cy, vlDrawStage eDrawStage, ref bool bDoDefault);
        void DrawMenuItem(CMenuItem aMenuItem, int menuDC, bool bSelected, int cx, int cy, ref bool bUserDrawn);
        void SetMenuItemSize(CMenuItem aMenuItem, ref int itemWidth, ref int itemHeight);
        void SetMenuItemAttributes(CMenuItem aMenuItem);
    }

    public interface _VLMenuPlus
    {
        bool AutoShowHelp { get; set; }
        stdole.StdPicture BackgroundPicture { get; set; }
        uint BitmapBackground { get; set; }
        stdole.StdPicture CheckMark { get; set; }
        uint DisabledTextColor { get; set; }
        bool Enabled { get; set; }
        vlHighlightAppearance HighlightAppearance { get; set; }
        uint HighlightedTextColor { get; set; }
        vlTristateOptions HighlightOverBitmap { get; set; }
        vlHighlight HighlightStyle { get; set; }
        vlLanguage Language { get; set; }
        bool LockRefresh { get; set; }
        uint MenuBackground { get; set; }
        uint MenuBarBackground { get; set; }
        vlBorder MenuBorder { get; set; }
        uint MenuHighlight { get; set; }
        uint MenuHighlightBorder { get; set; }
        vlMenuIconSet MenuIconSet { get; set; }
        bool RightToLeft { get; set; }
        bool ShowTooltip { get; set; }
        bool ShowTootipTitle { get; set; }
        uint TextColor { get; set; }
        short TooltipAutopopDelay { get; set; }
        short TooltipInitialDelay { get; set; }
        short TooltipReshowDelay { get; set; }
        uint TootipBackground { get; set; }
        vlTooltipStyle TootipStyle { get; set; }
        uint TootipTextColor { get; set; }
        bool Unicode { get; set; }
        bool UseCustomColors { get; set; }
        string Version { get; }
        CMenuDataCollection MenuDataCollection { get; }
        vlTristateOptions IconShadowEffect { get; set; }
        void ShowAboutBox();
        void SetMenuShortcutFont(stdole.StdFont aFont);
        void SetMenuCaptionFont(stdole.StdFont aFont);
        void SetImageList(object anImgListControl);
        void RemoveMessage(string sCaption);
        void RegisterWindowMenu(int hWindow, object bStop);
        object GetMenuShortcutFont();
        object GetMenuCaptionFont();
        object GetImageList();
        stdole.StdPicture GetDefaultPictureEx2(string sCaption, vlLanguage eLanguage, vlMenuIconSet eMenuIconSet);
        stdole.StdPicture GetDefaultPictureEx(string sCaption, vlLanguage eLanguage);
        stdole.StdPicture GetDefaultPicture(string sCaption);
        string GetCleanCaption(string sCaption);
        void AddMessage(string sCaption, string sHelpMessage);
        void AddCompositeMessage(string sComposite);
        string GetDefaultHelpMessage(string sCaption, vlLanguage eLanguage);
    }

    [Guid("385038dc-4173-493a-9cae-808f56aa7f92"), ProgId("vlMenu.VLMenuPlus")]
    public class VLMenuPlusClass : _VLMenuPlus, IOleObject, IConnectionPointContainer
    {
        private readonly List<__VLMenuPlus> sinks = new List<__VLMenuPlus>();
        private readonly Dictionary<string, string> messages = new Dictionary<string, string>(StringComparer.OrdinalIgnoreCase);
        private readonly Dictionary<MenuItem, CMenuItem> items = new Dictionary<MenuItem, CMenuItem>();
        private readonly List<Form> forms = new List<Form>();
        private readonly ToolTip tip = new ToolTip();
        private Control site;
        private bool enabled = true, lockRefresh, useCustomColors, rightToLeft;
        private vlMenuIconSet iconSet = vlMenuIconSet.vlIconSetOffice12;
        private vlHighlight highlightStyle = vlHighlight.vlHighlightStyleOffice12Fade;
        private vlBorder border = vlBorder.vlBorderFlat;
        private vlTristateOptions highlightOverBitmap = vlTristateOptions.vlBooleanNo;
        private vlHighlightAppearance highlightAppearance;
        private stdole.StdFont captionFont, shortcutFont;
        private object imageList;

        public VLMenuPlusClass()
        {
            Font font = Control.DefaultFont;
            captionFont = new stdole.StdFontClass { Name = font.Name, Size = (decimal)font.SizeInPoints };
            shortcutFont = new stdole.StdFontClass { Name = font.Name, Size = (decimal)font.SizeInPoints };
            Color[] system = { SystemColors.Control, SystemColors.Menu, SystemColors.Control, SystemColors.MenuText,
                SystemColors.GrayText, SystemColors.Highlight, SystemColors.HighlightText, SystemColors.Highlight };
            MenuBarBackground = Ole(system[0]); MenuBackground = Ole(system[1]); BitmapBackground = Ole(system[2]);
            TextColor = Ole(system[3]); DisabledTextColor = Ole(system[4]); MenuHighlight = Ole(system[5]);
            HighlightedTextColor = Ole(system[6]); MenuHighlightBorder = Ole(system[7]);
            TootipBackground = Ole(SystemColors.Info); TootipTextColor = Ole(SystemColors.InfoText);
            TooltipAutopopDelay = 5000; TooltipInitialDelay = 500; TooltipReshowDelay = 100;
            AutoShowHelp = true;
            ShowTooltip = true;
            IconShadowEffect = vlTristateOptions.tsDefault;
        }

        private static uint Ole(Color c) { return unchecked((uint)ColorTranslator.ToOle(c)); }
        private static Color FromOle(uint c) { return ColorTranslator.FromOle(unchecked((int)c)); }

        // ---- properties; each change that shows repaints unless LockRefresh holds it ----
        public bool AutoShowHelp { get; set; }
        public stdole.StdPicture BackgroundPicture { get { return backgroundPicture; } set { backgroundPicture = value; Refresh(); } }
        private stdole.StdPicture backgroundPicture;
        public uint BitmapBackground { get; set; }
        public stdole.StdPicture CheckMark { get; set; }
        public uint DisabledTextColor { get; set; }
        public bool Enabled { get { return enabled; } set { enabled = value; Refresh(); } }
        public vlHighlightAppearance HighlightAppearance { get { return highlightAppearance; } set { highlightAppearance = value; Refresh(); } }
        public uint HighlightedTextColor { get; set; }
        public vlTristateOptions HighlightOverBitmap { get { return highlightOverBitmap; } set { highlightOverBitmap = value; Refresh(); } }
        public vlHighlight HighlightStyle { get { return highlightStyle; } set { highlightStyle = value; Refresh(); } }
        public vlLanguage Language { get; set; }
        public bool LockRefresh { get { return lockRefresh; } set { lockRefresh = value; Refresh(); } }
        public uint MenuBackground { get; set; }
        public uint MenuBarBackground { get; set; }
        public vlBorder MenuBorder { get { return border; } set { border = value; Refresh(); } }
        public uint MenuHighlight { get; set; }
        public uint MenuHighlightBorder { get; set; }
        public vlMenuIconSet MenuIconSet { get { return iconSet; } set { iconSet = value; Refresh(); } }
        public bool RightToLeft { get { return rightToLeft; } set { rightToLeft = value; Refresh(); } }
        public bool ShowTooltip { get; set; }
        public bool ShowTootipTitle { get; set; }
        public uint TextColor { get; set; }
        public short TooltipAutopopDelay { get; set; }
        public short TooltipInitialDelay { get; set; }
        public short TooltipReshowDelay { get; set; }
        public uint TootipBackground { get; set; }
        public vlTooltipStyle TootipStyle { get; set; }
        public uint TootipTextColor { get; set; }
        public bool Unicode { get; set; }
        public bool UseCustomColors { get { return useCustomColors; } set { useCustomColors = value; Refresh(); } }
        public string Version { get { return GetType().Assembly.GetName().Version.ToString(2); } }
        public CMenuDataCollection MenuDataCollection
        {
            get { CMenuDataCollection all = new CMenuDataCollection(); all.AddRange(items.Values); return all; }
        }
        public vlTristateOptions IconShadowEffect { get; set; }

        public void ShowAboutBox() { MessageBox.Show("VLMenuPlus menu control, version " + Version, "About"); }
        public void SetMenuShortcutFont(stdole.StdFont aFont) { shortcutFont = Copy(aFont); Refresh(); }
        public void SetMenuCaptionFont(stdole.StdFont aFont) { captionFont = Copy(aFont); Refresh(); }
        public object GetMenuShortcutFont() { return Copy(shortcutFont); }
        public object GetMenuCaptionFont() { return Copy(captionFont); }
        private static stdole.StdFont Copy(stdole.StdFont f) { return new stdole.StdFontClass { Name = f.Name, Size = f.Size }; }
        public void SetImageList(object anImgListControl) { imageList = anImgListControl; Refresh(); }
        public object GetImageList() { return imageList; }

        // ---- help messages ----
        public void AddMessage(string sCaption, string sHelpMessage) { messages[GetCleanCaption(sCaption)] = sHelpMessage; }

        /// <summary>Takes "caption|help text"; a string without '|' is ignored.</summary>
        public void AddCompositeMessage(string sComposite)
        {
            int bar = sComposite.IndexOf('|');
            if (bar >= 0) AddMessage(sComposite.Substring(0, bar), sComposite.Substring(bar + 1));
        }

        public void RemoveMessage(string sCaption) { messages.Remove(GetCleanCaption(sCaption)); }

        /// <summary>Drops the mnemonic ampersand ("&amp;&amp;" stays as one) and a trailing "...".</summary>
        public string GetCleanCaption(string sCaption)
        {
            if (sCaption == null) return "";
            string clean = sCaption.Replace("&&", "\0").Replace("&", "").Replace("\0", "&");
            int tab = clean.IndexOf('\t');
            return tab >= 0 ? clean.Substring(0, tab) : clean;
        }

        private static readonly string[] standardCaptions =
        {
            "New", "Open", "Close", "Save", "Save As", "Print", "Print Setup", "Exit", "Undo", "Redo", "Cut",
            "Copy", "Paste", "Select All", "Find", "Replace", "Bold", "Italic", "Underline", "Help", "About"
        };

        private static readonly string[] standardHelp =
        {
            "Creates a new document", "Opens an existing document", "Closes the active document",
            "Saves the active document", "Saves the active document under a new name", "Prints the active document",
            "Changes the printer and printing options", "Quits the application", "Undoes the last action",
            "Redoes the previously undone action", "Cuts the selection to the Clipboard",
            "Copies the selection to the Clipboard", "Inserts the Clipboard contents", "Selects the entire document",
            "Finds the specified text", "Replaces specific text with different text", "Makes the selection bold",
            "Makes the selection italic", "Underlines the selection", "Opens the help", "Shows program information"
        };

        private static int StandardIndex(string caption)
        {
            return Array.FindIndex(standardCaptions, s => string.Equals(s, caption, StringComparison.OrdinalIgnoreCase));
        }

        /// <summary>Help text of a standard caption; the stand-in knows the English captions only.</summary>
        public string GetDefaultHelpMessage(string sCaption, vlLanguage eLanguage)
        {
            int i = StandardIndex(GetCleanCaption(sCaption).TrimEnd('.', ' '));
            return i < 0 || eLanguage != vlLanguage.vlEnglish ? "" : standardHelp[i];
        }

        public stdole.StdPicture GetDefaultPicture(string sCaption) { return GetDefaultPictureEx2(sCaption, Language, iconSet); }
        public stdole.StdPicture GetDefaultPictureEx(string sCaption, vlLanguage eLanguage) { return GetDefaultPictureEx2(sCaption, eLanguage, iconSet); }

        /// <summary>
        /// The icon of a standard caption in the given set: a placeholder tile in the set's colour
        /// with the caption's initial, sized by the set. No icon for vlNone or other captions.
        /// </summary>
        public stdole.StdPicture GetDefaultPictureEx2(string sCaption, vlLanguage eLanguage, vlMenuIconSet eMenuIconSet)
        {
            string caption = GetCleanCaption(sCaption).TrimEnd('.', ' ');
            if (eMenuIconSet == vlMenuIconSet.vlNone || StandardIndex(caption) < 0) return null;
            int size = eMenuIconSet == vlMenuIconSet.vismoMenu20 ? 20 : eMenuIconSet == vlMenuIconSet.vismoMenu24 ? 24
                : eMenuIconSet == vlMenuIconSet.vismoMenu32 || eMenuIconSet == vlMenuIconSet.Icon32bit ? 32 : 16;
            Bitmap bmp = new Bitmap(size, size);
            using (Graphics g = Graphics.FromImage(bmp))
            using (SolidBrush fill = new SolidBrush(Palette(eMenuIconSet)[5]))
            using (Font font = new Font(FontFamily.GenericSansSerif, size / 2f, FontStyle.Bold, GraphicsUnit.Pixel))
            {
                g.FillRectangle(fill, 1, 1, size - 2, size - 2);
                g.DrawRectangle(Pens.DimGray, 1, 1, size - 3, size - 3);
                TextRenderer.DrawText(g, caption.Substring(0, 1), font, new Rectangle(0, 0, size, size), Color.Black,
                    TextFormatFlags.HorizontalCenter | TextFormatFlags.VerticalCenter);
            }
            return new stdole.StdPicture(bmp);
        }

        // ---- hosting: the site is the AxHost; its form's menus are styled ----
        public void SetClientSite(Control site)
        {
            this.site = site;
            site.ParentChanged += (s, e) => Attach(site.FindForm(), true);
            Attach(site.FindForm(), true);
        }

        /// <summary>Styles (or, with bStop True, stops styling) the menu of another window.</summary>
        public void RegisterWindowMenu(int hWindow, object bStop)
        {
            bool stop = bStop != null && bStop != Type.Missing && Convert.ToBoolean(bStop);
            Attach(Control.FromHandle(new IntPtr(hWindow)) as Form, !stop);
        }

        private void Attach(Form form, bool attach)
        {
            if (form == null || forms.Contains(form) == attach) return;
            if (!attach) { forms.Remove(form); Style(form, false); return; }
            forms.Add(form);
            form.Load += (s, e) => Style(form, enabled);
            form.MenuComplete += (s, e) => ClearHelp();
            Style(form, enabled);
        }

        /// <summary>Re-applies the style to every attached menu, unless LockRefresh holds it.</summary>
        private void Refresh()
        {
            if (lockRefresh) return;
            foreach (Form form in forms.ToArray()) Style(form, enabled);
        }

        private void Style(Form form, bool ownerDraw)
        {
            if (form.IsDisposed) return;
            // Like the control, styles every popup menu the window holds, also those no ContextMenu property names.
            List<Menu> menus = new List<Menu> { form.Menu, form.MergedMenu, form.ContextMenu };
            for (Type type = form.GetType(); type != typeof(Form); type = type.BaseType)
                foreach (FieldInfo field in type.GetFields(BindingFlags.Instance | BindingFlags.Public | BindingFlags.NonPublic | BindingFlags.DeclaredOnly))
                    if (typeof(ContextMenu).IsAssignableFrom(field.FieldType)) menus.Add((Menu)field.GetValue(form));
            foreach (Menu menu in menus)
            {
                if (menu == null) continue;
                MainMenu main = menu as MainMenu;
                if (main != null && !hookedMenus.Contains(main)) { hookedMenus.Add(main); main.Collapse += (s, e) => ClearHelp(); }
                foreach (MenuItem item in menu.MenuItems) Style(item, ownerDraw);
            }
        }

        private readonly List<Menu> hookedMenus = new List<Menu>();

        private void Style(MenuItem item, bool ownerDraw)
        {
            if (!items.ContainsKey(item))
            {
                items[item] = new CMenuItem();
                item.MeasureItem += (s, e) => Measure(item, e);
                item.DrawItem += (s, e) => Draw(item, e);
                item.Select += (s, e) => ShowHelp(item);
            }
            // Setting OwnerDraw again makes the menu measure and paint the item anew.
            item.OwnerDraw = !ownerDraw;
            item.OwnerDraw = ownerDraw;
            foreach (MenuItem child in item.MenuItems) Style(child, ownerDraw);
        }

        // ---- events ----
        public void Advise(object sink) { sinks.Add((__VLMenuPlus)sink); }
        public void Unadvise(object sink) { sinks.Remove((__VLMenuPlus)sink); }

        /// <summary>Refreshes an item's data and lets the sinks set its attributes.</summary>
        private CMenuItem Prepare(MenuItem item)
        {
            CMenuItem data = items[item];
            data.MenuText = item.Text;
            data.Caption = GetCleanCaption(item.Text);
            data.CaptionFont = Copy(captionFont);
            foreach (__VLMenuPlus sink in sinks.ToArray()) sink.SetMenuItemAttributes(data);
            return data;
        }

        private void ShowHelp(MenuItem item)
        {
            CMenuItem data = Prepare(item);
            string help;
            if (!messages.TryGetValue(data.Caption, out help)) help = AutoShowHelp ? GetDefaultHelpMessage(data.Caption, Language) : "";
            foreach (__VLMenuPlus sink in sinks.ToArray()) sink.ShowMenuHelp(data, ref help);
            Form form = site == null ? null : site.FindForm();
            if (!ShowTooltip || string.IsNullOrEmpty(data.TooltTipText) || form == null || !form.IsHandleCreated) return;
            tip.IsBalloon = TootipStyle == vlTooltipStyle.vlStyleBalloon;
            tip.ToolTipTitle = ShowTootipTitle ? data.Caption : "";
            tip.BackColor = FromOle(TootipBackground);
            tip.ForeColor = FromOle(TootipTextColor);
            tip.InitialDelay = TooltipInitialDelay;
            tip.ReshowDelay = TooltipReshowDelay;
            tip.AutoPopDelay = TooltipAutopopDelay;
            Point at = form.PointToClient(Cursor.Position);
            tip.Show(data.TooltTipText, form, at.X + 16, at.Y + 16, TooltipAutopopDelay);
        }

        private void ClearHelp()
        {
            Form form = site == null ? null : site.FindForm();
            if (form != null) tip.Hide(form);
            foreach (__VLMenuPlus sink in sinks.ToArray()) sink.ClearMenuHelp();
        }

        // ---- drawing ----
        private static readonly Dictionary<vlMenuIconSet, int[]> palettes = new Dictionary<vlMenuIconSet, int[]>
        {
            // bar, menu, bitmap column, text, disabled text, highlight, highlighted text, highlight border (OLE colours)
            { vlMenuIconSet.vlIconSetOffice12, new[] { 0xFFDBBF, 0xF6F6F6, 0xFFEFE3, 0x000000, 0x8D8D8D, 0xA2E7FF, 0x000000, 0x69BDFF } },
            { vlMenuIconSet.vlOfficeXP, new[] { 0xD8E9EC, 0xF9FCFC, 0xDEEDEF, 0x000000, 0x8D8D8D, 0xD2BDB6, 0x000000, 0x6A240A } },
            { vlMenuIconSet.vlIconSetXP, new[] { 0xD8E9EC, 0xFFFFFF, 0xDEEDEF, 0x000000, 0x8D8D8D, 0xC56A31, 0xFFFFFF, 0xC56A31 } },
            { vlMenuIconSet.vlIconSetSkyline, new[] { 0xF5E1C8, 0xFFF8F0, 0xEBC99E, 0x5A2800, 0xB4A08C, 0xD79B4B, 0xFFFFFF, 0x8C4600 } },
            { vlMenuIconSet.vlSunRise, new[] { 0xC8E6FF, 0xF0FAFF, 0x7EC8FF, 0x003366, 0x8CA0B4, 0x3296FF, 0xFFFFFF, 0x0050C8 } },
            { vlMenuIconSet.vlSnowFlakes, new[] { 0xFFFFFF, 0xFFF2FF, 0xFDC2FE, 0x400039, 0xDAADD7, 0xFFAEF9, 0x000000, 0xDAADD7 } },
        };

        private static Color[] Palette(vlMenuIconSet set)
        {
            int[] ole;
            if (!palettes.TryGetValue(set, out ole))
                return new[] { SystemColors.Control, SystemColors.Menu, SystemColors.Control, SystemColors.MenuText,
                    SystemColors.GrayText, SystemColors.Highlight, SystemColors.HighlightText, SystemColors.Highlight };
            return Array.ConvertAll(ole, ColorTranslator.FromOle);
        }

        /// <summary>The colours in use: the custom ones when UseCustomColors says so, else the icon set's.</summary>
        private Color[] Colors()
        {
            if (!useCustomColors) return Palette(iconSet);
            return Array.ConvertAll(new[] { MenuBarBackground, MenuBackground, BitmapBackground, TextColor,
                DisabledTextColor, MenuHighlight, HighlightedTextColor, MenuHighlightBorder }, FromOle);
        }

        private static Font MakeFont(stdole.StdFont f)
        {
            try { return new Font(f.Name, (float)Math.Max(f.Size, 1)); }
            catch (ArgumentException) { return (Font)SystemFonts.MenuFont.Clone(); }
        }

        /// <summary>The text as drawn: under vlRussian the caption's characters are code page 1251 bytes.</summary>
        private string Shown(string text)
        {
            if (Language != vlLanguage.vlRussian) return text;
            return Encoding.GetEncoding(1251).GetString(Encoding.GetEncoding(28591).GetBytes(text));
        }

        private static bool IsTop(MenuItem item) { return item.Parent is MainMenu; }

        private void Measure(MenuItem item, MeasureItemEventArgs e)
        {
            CMenuItem data = Prepare(item);
            int width, height;
            if (item.Text == "-") { width = 10; height = 6; }
            else
            {
                using (Font font = MakeFont(data.CaptionFont))
                using (Font shortcut = MakeFont(shortcutFont))
                {
                    Size text = TextRenderer.MeasureText(e.Graphics, Shown(data.Caption), font);
                    height = Math.Max(text.Height + 6, IconSize() + 4);
                    width = IsTop(item) ? text.Width + 12
                        : height + text.Width + 30 + (item.ShowShortcut && item.Shortcut != Shortcut.None
                            ? TextRenderer.MeasureText(e.Graphics, ShortcutText(item), shortcut).Width + 16 : 0);
                }
            }
            foreach (__VLMenuPlus sink in sinks.ToArray()) sink.SetMenuItemSize(data, ref width, ref height);
            e.ItemWidth = width;
            e.ItemHeight = height;
        }

        private int IconSize()
        {
            switch (iconSet)
            {
                case vlMenuIconSet.vismoMenu20: return 20;
                case vlMenuIconSet.vismoMenu24: return 24;
                case vlMenuIconSet.vismoMenu32: case vlMenuIconSet.Icon32bit: return 32;
                default: return 16;
            }
        }

        private static string ShortcutText(MenuItem item)
        {
            return TypeDescriptor.GetConverter(typeof(Keys)).ConvertToString((Keys)item.Shortcut);
        }

        private void Draw(MenuItem item, DrawItemEventArgs e)
        {
            CMenuItem data = items[item];
            Graphics g = e.Graphics;
            Rectangle r = e.Bounds;
            bool selected = (e.State & (DrawItemState.Selected | DrawItemState.HotLight)) != 0;
            Color[] c = Colors();
            using (Font font = MakeFont(data.CaptionFont ?? captionFont))
            {
                int dc = Win32Stub.Gdi.GetDC(g, font);
                try
                {
                    bool userDrawn = false;
                    GraphicsState saved = g.Save();
                    g.TranslateTransform(r.X, r.Y);
                    foreach (__VLMenuPlus sink in sinks.ToArray()) sink.DrawMenuItem(data, dc, selected, r.Width, r.Height, ref userDrawn);
                    g.Restore(saved);
                    if (userDrawn) return;
                    if (RaiseDraw(data, dc, selected, r, vlDrawStage.vlPaintBackground, g)) PaintBackground(item, g, r, selected, c);
                    if (RaiseDraw(data, dc, selected, r, vlDrawStage.vlPaintForeground, g)) PaintForeground(item, data, g, r, selected, c, font);
                }
                finally
                {
                    Win32Stub.Gdi.ReleaseDC(dc);
                }
            }
        }

        /// <summary>Raises DrawMenuItemEx in item coordinates; returns whether to paint the default.</summary>
        private bool RaiseDraw(CMenuItem data, int dc, bool selected, Rectangle r, vlDrawStage stage, Graphics g)
        {
            bool doDefault = true;
            GraphicsState state = g.Save();
            g.TranslateTransform(r.X, r.Y);
            foreach (__VLMenuPlus sink in sinks.ToArray()) sink.DrawMenuItemEx(data, dc, selected, r.Width, r.Height, stage, ref doDefault);
            g.Restore(state);
            return doDefault;
        }

        private void PaintBackground(MenuItem item, Graphics g, Rectangle r, bool selected, Color[] c)
        {
            bool top = IsTop(item);
            using (SolidBrush back = new SolidBrush(top ? c[0] : c[1])) g.FillRectangle(back, r);
            Image picture = backgroundPicture == null ? null : backgroundPicture.Image;
            if (picture != null && !top)
                using (TextureBrush tile = new TextureBrush(picture)) g.FillRectangle(tile, r);
            Rectangle column = rightToLeft ? new Rectangle(r.Right - r.Height, r.Y, r.Height, r.Height) : new Rectangle(r.X, r.Y, r.Height, r.Height);
            if (!top) using (SolidBrush bitmapBack = new SolidBrush(c[2])) g.FillRectangle(bitmapBack, column);
            if (!top) PaintBorder(item, g, r, c);
            if (item.Text == "-")
            {
                int y = r.Y + r.Height / 2, x = rightToLeft ? r.X + 2 : r.X + r.Height + 4;
                using (Pen line = new Pen(c[4])) g.DrawLine(line, x, y, rightToLeft ? r.Right - r.Height - 4 : r.Right - 2, y);
                return;
            }
            if (!selected || !item.Enabled) return;
            Rectangle h = r;
            if (!top && highlightOverBitmap != vlTristateOptions.tsDefault)
                h = rightToLeft ? new Rectangle(r.X, r.Y, r.Width - r.Height, r.Height) : new Rectangle(r.X + r.Height, r.Y, r.Width - r.Height, r.Height);
            h.Inflate(-1, -1);
            PaintHighlight(g, h, c[5], c[7]);
        }

        private void PaintBorder(MenuItem item, Graphics g, Rectangle r, Color[] c)
        {
            Menu parent = item.Parent;
            bool first = item.Index == 0, last = parent != null && item.Index == parent.MenuItems.Count - 1;
            Color light = border == vlBorder.vlBorderFlat ? c[7] : ControlPaint.LightLight(c[1]);
            Color dark = border == vlBorder.vlBorderFlat ? c[7] : ControlPaint.Dark(c[1]);
            using (Pen lightPen = new Pen(light), darkPen = new Pen(dark))
            {
                g.DrawLine(lightPen, r.X, r.Y, r.X, r.Bottom - 1);
                g.DrawLine(darkPen, r.Right - 1, r.Y, r.Right - 1, r.Bottom - 1);
                if (first) g.DrawLine(lightPen, r.X, r.Y, r.Right - 1, r.Y);
                if (last) g.DrawLine(darkPen, r.X, r.Bottom - 1, r.Right - 1, r.Bottom - 1);
                if (border == vlBorder.vlBorderSqueeled)
                {
                    g.DrawLine(darkPen, r.X + 1, r.Y, r.X + 1, r.Bottom - 1);
                    g.DrawLine(lightPen, r.Right - 2, r.Y, r.Right - 2, r.Bottom - 1);
                }
            }
        }

        /// <summary>Highlight shape from HighlightStyle, fill from HighlightAppearance.</summary>
        private void PaintHighlight(Graphics g, Rectangle h, Color fill, Color edge)
        {
            int appearance = (int)highlightAppearance;
            Brush brush = highlightStyle == vlHighlight.vlHighlightStyleOffice12Fade || appearance == 2
                ? new LinearGradientBrush(h, ControlPaint.LightLight(fill), fill, LinearGradientMode.Vertical)
                : appearance == 1 ? new LinearGradientBrush(h, ControlPaint.LightLight(fill), fill, LinearGradientMode.Horizontal)
                : (Brush)new SolidBrush(fill);
            using (brush)
            using (Pen pen = new Pen(edge))
            {
                if (highlightStyle == vlHighlight.vlSquareCorners || (int)highlightStyle > 3)
                {
                    g.FillRectangle(brush, h);
                    if ((int)highlightStyle % 2 == 0) g.DrawRectangle(pen, h.X, h.Y, h.Width - 1, h.Height - 1);
                }
                else
                {
                    using (GraphicsPath path = Rounded(h, highlightStyle == vlHighlight.vlXPStyle ? 2 : 4))
                    {
                        g.FillPath(brush, path);
                        if (highlightStyle != vlHighlight.vlXPStyle) g.DrawPath(pen, path);
                    }
                }
            }
            if (appearance == 3) ControlPaint.DrawBorder3D(g, h, Border3DStyle.RaisedInner);
            if (appearance == 4) ControlPaint.DrawBorder3D(g, h, Border3DStyle.SunkenOuter);
        }

        private static GraphicsPath Rounded(Rectangle r, int radius)
        {
            GraphicsPath path = new GraphicsPath();
            int d = radius * 2;
            path.AddArc(r.X, r.Y, d, d, 180, 90);
            path.AddArc(r.Right - d - 1, r.Y, d, d, 270, 90);
            path.AddArc(r.Right - d - 1, r.Bottom - d - 1, d, d, 0, 90);
            path.AddArc(r.X, r.Bottom - d - 1, d, d, 90, 90);
            path.CloseFigure();
            return path;
        }

        private void PaintForeground(MenuItem item, CMenuItem data, Graphics g, Rectangle r, bool selected, Color[] c, Font font)
        {
            if (item.Text == "-") return;
            bool top = IsTop(item);
            Color text = !item.Enabled ? c[4] : selected ? c[6] : c[3];
            Rectangle column = rightToLeft ? new Rectangle(r.Right - r.Height, r.Y, r.Height, r.Height) : new Rectangle(r.X, r.Y, r.Height, r.Height);
            if (!top) PaintIcon(item, data, g, column, c);
            TextFormatFlags flags = TextFormatFlags.VerticalCenter | TextFormatFlags.SingleLine;
            if (rightToLeft) flags |= TextFormatFlags.Right | TextFormatFlags.RightToLeft;
            Rectangle textRect = top ? r : rightToLeft ? Rectangle.FromLTRB(r.X + 8, r.Y, column.X - 6, r.Bottom) : Rectangle.FromLTRB(column.Right + 6, r.Y, r.Right - 8, r.Bottom);
            if (top) flags |= TextFormatFlags.HorizontalCenter;
            TextRenderer.DrawText(g, Shown(data.MenuText), font, textRect, text, flags);
            if (!top && item.ShowShortcut && item.Shortcut != Shortcut.None)
                using (Font shortcut = MakeFont(shortcutFont))
                    TextRenderer.DrawText(g, ShortcutText(item), shortcut, textRect, text,
                        TextFormatFlags.VerticalCenter | TextFormatFlags.SingleLine | (rightToLeft ? TextFormatFlags.Left : TextFormatFlags.Right));
            if (!top && item.MenuItems.Count > 0)
            {
                Rectangle arrow = rightToLeft ? new Rectangle(r.X + 2, r.Y + (r.Height - 8) / 2, 8, 8) : new Rectangle(r.Right - 10, r.Y + (r.Height - 8) / 2, 8, 8);
                ControlPaint.DrawMenuGlyph(g, arrow, MenuGlyph.Arrow, text, Color.Transparent);
            }
        }

        private void PaintIcon(MenuItem item, CMenuItem data, Graphics g, Rectangle column, Color[] c)
        {
            Rectangle box = column;
            box.Inflate(-2, -2);
            if (item.Checked)
            {
                using (SolidBrush back = new SolidBrush(ControlPaint.Light(c[5]))) g.FillRectangle(back, box);
                using (Pen edge = new Pen(c[7])) g.DrawRectangle(edge, box.X, box.Y, box.Width - 1, box.Height - 1);
                Image mark = CheckMark == null ? null : CheckMark.Image;
                if (mark != null && !item.RadioCheck) g.DrawImage(mark, box);
                else ControlPaint.DrawMenuGlyph(g, box, item.RadioCheck ? MenuGlyph.Bullet : MenuGlyph.Checkmark, c[3], Color.Transparent);
                return;
            }
            stdole.StdPicture picture = data.Picture ?? GetDefaultPicture(data.Caption);
            if (picture == null || picture.Image == null) return;
            Bitmap image = new Bitmap(picture.Image);
            if (data.PictureBackColor != 0) image.MakeTransparent(FromOle(data.PictureBackColor));
            int size = Math.Min(box.Height, image.Height);
            Rectangle at = new Rectangle(box.X + (box.Width - size) / 2, box.Y + (box.Height - size) / 2, size, size);
            if (IconShadowEffect == vlTristateOptions.tsDefault && item.Enabled)
            {
                Rectangle shadow = at;
                shadow.Offset(1, 1);
                ControlPaint.DrawImageDisabled(g, image, shadow.X, shadow.Y, Color.Transparent);
            }
            if (item.Enabled) g.DrawImage(image, at);
            else ControlPaint.DrawImageDisabled(g, image, at.X, at.Y, c[2]);
            image.Dispose();
        }
    }
}
