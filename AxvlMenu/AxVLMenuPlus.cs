/*
 * Wraps a COM menu-styling component so a Windows Forms form can host it as a control. AxHost
 * creates the component from the class id given to the base constructor, and AttachInterfaces then
 * stores its interface in ocx. Every public property and method forwards to ocx and throws
 * InvalidActiveXStateException while ocx is still null. Colours cross as OLE colour numbers, and
 * pictures and fonts as COM objects; AxHost helpers convert them on each call. CreateSink connects
 * an event multicaster to the component's event interface, the internal Raise methods pass each
 * event to the handlers held in the private delegate fields, and DetachSink breaks that link.
 */
namespace AxvlMenu { 
    using System; 
    using System.Drawing; 
    using System.ComponentModel; 
    using System.Runtime.InteropServices; 
    
    
    /// <summary>
    /// The class id tells AxHost and the designer which registered COM class this wrapper stands
    /// for. It is the same id passed to the base constructor, so the two must change together.
    /// </summary>
    [System.Windows.Forms.AxHost.ClsidAttribute("{385038dc-4173-493a-9cae-808f56aa7f92}")]
    [DesignTimeVisibleAttribute(true)]
    [DefaultEventAttribute("SetMenuItemAttributes")]
    public class AxVLMenuPlus : System.Windows.Forms.AxHost {
        
        /// <summary>
        /// Interface of the hosted component. Only AttachInterfaces sets it, and it stays null
        /// until then or when the cast there fails; every member's guard tests this null state.
        /// </summary>
        private vlMenu._VLMenuPlus ocx;
        
        /// <summary>
        /// Sink object handed to the component's connection point in CreateSink. It is built around
        /// this instance, so it can reach the internal Raise methods.
        /// </summary>
        private AxVLMenuPlusEventMulticaster eventMulticaster;
        
        /// <summary>
        /// Holds the connection-point link made in CreateSink so that DetachSink can break it. It
        /// stays null if CreateSink threw before assigning it.
        /// </summary>
        private System.Windows.Forms.AxHost.ConnectionPointCookie cookie;
        
        /// <summary>
        /// Each event keeps its handler chain in one of these fields. A field is null while no
        /// handler is attached, and the Raise methods test for that null.
        /// </summary>
        private System.EventHandler ClearMenuHelpEvent;
        
        private __VLMenuPlus_ShowMenuHelpEventHandler ShowMenuHelpEvent;
        
        private __VLMenuPlus_DrawMenuItemExEventHandler DrawMenuItemExEvent;
        
        private __VLMenuPlus_DrawMenuItemEventHandler DrawMenuItemEvent;
        
        private __VLMenuPlus_SetMenuItemSizeEventHandler SetMenuItemSizeEvent;
        
        private __VLMenuPlus_SetMenuItemAttributesEventHandler SetMenuItemAttributesEvent;

        /// <summary>
        /// The base constructor gets the class id without braces. The COM object does not exist yet
        /// at this point, so ocx stays null until AxHost later calls AttachInterfaces.
        /// </summary>
        public AxVLMenuPlus() : 
                base("385038dc-4173-493a-9cae-808f56aa7f92") {
            // Registering CtlShowAboutBox lets AxHost's About command show the component's own
            // about box. Like every other member, it throws if the component is not attached yet.
            SetAboutBoxDelegate(new AboutBoxDelegate(this.CtlShowAboutBox));
        }
        
        /// <summary>
        /// The DispId ties this property to the component's dispatch member. The Hidden setting
        /// keeps the designer from writing the value into form code, so the component's own saved
        /// state carries it instead.
        /// </summary>
        [DispIdAttribute(1745027104)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool AutoShowHelp {
            get {
                // Touching the property before AttachInterfaces has run raises
                // InvalidActiveXStateException, not a NullReferenceException. The exception names
                // the property and whether a get or a set failed.
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AutoShowHelp", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.AutoShowHelp;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AutoShowHelp", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.AutoShowHelp = value;
            }
        }
        
        /// <summary>
        /// ComAliasName records that the COM side types this property as a standard picture object,
        /// while .NET callers see an Image.
        /// </summary>
        [DispIdAttribute(1745027103)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [ComAliasName("stdole.StdPicture")]
        public virtual System.Drawing.Image BackgroundPicture {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("BackgroundPicture", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // GetPictureFromIPicture turns the component's COM picture into a System.Drawing
                // Image, and this conversion runs on every read.
                return GetPictureFromIPicture(this.ocx.BackgroundPicture);
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("BackgroundPicture", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // The Image is wrapped as a COM picture and then cast to StdPicture, which is the
                // type the component's property accepts.
                this.ocx.BackgroundPicture = ((stdole.StdPicture)(GetIPictureFromPicture(value)));
            }
        }
        
        [DispIdAttribute(1745027102)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [ComAliasName("System.UInt32")]
        public virtual System.Drawing.Color BitmapBackground {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("BitmapBackground", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // An OLE colour keeps red in the low byte, then green, then blue, so 0x0000FF00
                // comes back as pure green.
                return GetColorFromOleColor(this.ocx.BitmapBackground);
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("BitmapBackground", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // GetOleColorFromColor packs the bytes the other way, so Color.Red (255, 0, 0)
                // becomes 0x000000FF. Alpha is not carried, so a half-transparent colour reads
                // back opaque.
                this.ocx.BitmapBackground = GetOleColorFromColor(value);
            }
        }
        
        [DispIdAttribute(1745027101)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [ComAliasName("stdole.StdPicture")]
        public virtual System.Drawing.Image CheckMark {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CheckMark", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetPictureFromIPicture(this.ocx.CheckMark);
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CheckMark", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.CheckMark = ((stdole.StdPicture)(GetIPictureFromPicture(value)));
            }
        }
        
        [DispIdAttribute(1745027100)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [ComAliasName("System.UInt32")]
        public virtual System.Drawing.Color DisabledTextColor {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DisabledTextColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetColorFromOleColor(this.ocx.DisabledTextColor);
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DisabledTextColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.DisabledTextColor = GetOleColorFromColor(value);
            }
        }
        
        [DispIdAttribute(1745027099)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool CtlEnabled {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CtlEnabled", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Enabled;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CtlEnabled", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Enabled = value;
            }
        }
        
        [DispIdAttribute(1745027098)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual vlMenu.vlHighlightAppearance HighlightAppearance {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("HighlightAppearance", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.HighlightAppearance;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("HighlightAppearance", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.HighlightAppearance = value;
            }
        }
        
        [DispIdAttribute(1745027097)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [ComAliasName("System.UInt32")]
        public virtual System.Drawing.Color HighlightedTextColor {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("HighlightedTextColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetColorFromOleColor(this.ocx.HighlightedTextColor);
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("HighlightedTextColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.HighlightedTextColor = GetOleColorFromColor(value);
            }
        }
        
        [DispIdAttribute(1745027096)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual vlMenu.vlTristateOptions HighlightOverBitmap {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("HighlightOverBitmap", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.HighlightOverBitmap;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("HighlightOverBitmap", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.HighlightOverBitmap = value;
            }
        }
        
        [DispIdAttribute(1745027095)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual vlMenu.vlHighlight HighlightStyle {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("HighlightStyle", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.HighlightStyle;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("HighlightStyle", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.HighlightStyle = value;
            }
        }
        
        [DispIdAttribute(1745027094)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual vlMenu.vlLanguage Language {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Language", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Language;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Language", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Language = value;
            }
        }
        
        /// <summary>
        /// Browsable(false) hides this from the Properties window, and Hidden keeps it out of form
        /// code, so it can only be set from code at run time.
        /// </summary>
        [DispIdAttribute(1745027093)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        public virtual bool LockRefresh {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LockRefresh", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.LockRefresh;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LockRefresh", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.LockRefresh = value;
            }
        }
        
        [DispIdAttribute(1745027092)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [ComAliasName("System.UInt32")]
        public virtual System.Drawing.Color MenuBackground {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MenuBackground", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetColorFromOleColor(this.ocx.MenuBackground);
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MenuBackground", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.MenuBackground = GetOleColorFromColor(value);
            }
        }
        
        [DispIdAttribute(1745027091)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [ComAliasName("System.UInt32")]
        public virtual System.Drawing.Color MenuBarBackground {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MenuBarBackground", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetColorFromOleColor(this.ocx.MenuBarBackground);
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MenuBarBackground", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.MenuBarBackground = GetOleColorFromColor(value);
            }
        }
        
        [DispIdAttribute(1745027090)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual vlMenu.vlBorder MenuBorder {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MenuBorder", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.MenuBorder;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MenuBorder", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.MenuBorder = value;
            }
        }
        
        [DispIdAttribute(1745027089)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [ComAliasName("System.UInt32")]
        public virtual System.Drawing.Color MenuHighlight {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MenuHighlight", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetColorFromOleColor(this.ocx.MenuHighlight);
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MenuHighlight", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.MenuHighlight = GetOleColorFromColor(value);
            }
        }
        
        [DispIdAttribute(1745027088)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [ComAliasName("System.UInt32")]
        public virtual System.Drawing.Color MenuHighlightBorder {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MenuHighlightBorder", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetColorFromOleColor(this.ocx.MenuHighlightBorder);
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MenuHighlightBorder", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.MenuHighlightBorder = GetOleColorFromColor(value);
            }
        }
        
        [DispIdAttribute(1745027087)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual vlMenu.vlMenuIconSet MenuIconSet {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MenuIconSet", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.MenuIconSet;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MenuIconSet", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.MenuIconSet = value;
            }
        }
        
        [DispIdAttribute(1745027086)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool CtlRightToLeft {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CtlRightToLeft", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.RightToLeft;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CtlRightToLeft", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.RightToLeft = value;
            }
        }
        
        [DispIdAttribute(1745027085)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool ShowTooltip {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ShowTooltip", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ShowTooltip;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ShowTooltip", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ShowTooltip = value;
            }
        }
        
        [DispIdAttribute(1745027084)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool ShowTootipTitle {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ShowTootipTitle", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ShowTootipTitle;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ShowTootipTitle", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ShowTootipTitle = value;
            }
        }
        
        [DispIdAttribute(1745027083)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [ComAliasName("System.UInt32")]
        public virtual System.Drawing.Color TextColor {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TextColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetColorFromOleColor(this.ocx.TextColor);
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TextColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.TextColor = GetOleColorFromColor(value);
            }
        }
        
        [DispIdAttribute(1745027082)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short TooltipAutopopDelay {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TooltipAutopopDelay", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.TooltipAutopopDelay;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TooltipAutopopDelay", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.TooltipAutopopDelay = value;
            }
        }
        
        [DispIdAttribute(1745027081)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short TooltipInitialDelay {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TooltipInitialDelay", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.TooltipInitialDelay;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TooltipInitialDelay", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.TooltipInitialDelay = value;
            }
        }
        
        [DispIdAttribute(1745027080)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short TooltipReshowDelay {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TooltipReshowDelay", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.TooltipReshowDelay;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TooltipReshowDelay", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.TooltipReshowDelay = value;
            }
        }
        
        [DispIdAttribute(1745027079)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [ComAliasName("System.UInt32")]
        public virtual System.Drawing.Color TootipBackground {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TootipBackground", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetColorFromOleColor(this.ocx.TootipBackground);
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TootipBackground", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.TootipBackground = GetOleColorFromColor(value);
            }
        }
        
        [DispIdAttribute(1745027078)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual vlMenu.vlTooltipStyle TootipStyle {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TootipStyle", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.TootipStyle;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TootipStyle", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.TootipStyle = value;
            }
        }
        
        [DispIdAttribute(1745027077)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [ComAliasName("System.UInt32")]
        public virtual System.Drawing.Color TootipTextColor {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TootipTextColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetColorFromOleColor(this.ocx.TootipTextColor);
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TootipTextColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.TootipTextColor = GetOleColorFromColor(value);
            }
        }
        
        [DispIdAttribute(1745027076)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool Unicode {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Unicode", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Unicode;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Unicode", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Unicode = value;
            }
        }
        
        [DispIdAttribute(1745027075)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool UseCustomColors {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("UseCustomColors", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.UseCustomColors;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("UseCustomColors", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.UseCustomColors = value;
            }
        }
        
        [DispIdAttribute(1745027074)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string Version {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Version", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Version;
            }
        }
        
        [DispIdAttribute(1745027073)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        public virtual vlMenu.CMenuDataCollection MenuDataCollection {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MenuDataCollection", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.MenuDataCollection;
            }
        }
        
        [DispIdAttribute(1745027072)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual vlMenu.vlTristateOptions IconShadowEffect {
            get {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("IconShadowEffect", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.IconShadowEffect;
            }
            set {
                if ((this.ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("IconShadowEffect", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.IconShadowEffect = value;
            }
        }
        
        /// <summary>
        /// ClearMenuHelp carries no data, which is why it uses plain EventHandler while the other
        /// five events have their own argument types. Synchronized on add and remove locks this
        /// instance, so concurrent subscriptions cannot lose one another's handlers.
        /// </summary>
        public event System.EventHandler ClearMenuHelp {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                // Delegate.Combine appends to the chain, so subscribing the same handler twice
                // makes it run twice.
                this.ClearMenuHelpEvent = ((System.EventHandler)(System.Delegate.Combine(this.ClearMenuHelpEvent, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                // Delegate.Remove takes out only the last occurrence of the handler. Removing a
                // handler that was never added leaves the field unchanged.
                this.ClearMenuHelpEvent = ((System.EventHandler)(System.Delegate.Remove(this.ClearMenuHelpEvent, value)));
            }
        }
        
        /// <summary>
        /// Handlers get a __VLMenuPlus_ShowMenuHelpEvent argument object, which RaiseOnShowMenuHelp
        /// passes through.
        /// </summary>
        public event __VLMenuPlus_ShowMenuHelpEventHandler ShowMenuHelp {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.ShowMenuHelpEvent = ((__VLMenuPlus_ShowMenuHelpEventHandler)(System.Delegate.Combine(this.ShowMenuHelpEvent, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.ShowMenuHelpEvent = ((__VLMenuPlus_ShowMenuHelpEventHandler)(System.Delegate.Remove(this.ShowMenuHelpEvent, value)));
            }
        }
        
        /// <summary>
        /// DrawMenuItemEx and DrawMenuItem keep separate fields and are raised by separate methods,
        /// so a handler on one does not receive the other.
        /// </summary>
        public event __VLMenuPlus_DrawMenuItemExEventHandler DrawMenuItemEx {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.DrawMenuItemExEvent = ((__VLMenuPlus_DrawMenuItemExEventHandler)(System.Delegate.Combine(this.DrawMenuItemExEvent, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.DrawMenuItemExEvent = ((__VLMenuPlus_DrawMenuItemExEventHandler)(System.Delegate.Remove(this.DrawMenuItemExEvent, value)));
            }
        }
        
        public event __VLMenuPlus_DrawMenuItemEventHandler DrawMenuItem {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.DrawMenuItemEvent = ((__VLMenuPlus_DrawMenuItemEventHandler)(System.Delegate.Combine(this.DrawMenuItemEvent, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.DrawMenuItemEvent = ((__VLMenuPlus_DrawMenuItemEventHandler)(System.Delegate.Remove(this.DrawMenuItemEvent, value)));
            }
        }
        
        /// <summary>
        /// Its handlers are stored apart from SetMenuItemAttributes, even though both use the same
        /// add and remove pattern.
        /// </summary>
        public event __VLMenuPlus_SetMenuItemSizeEventHandler SetMenuItemSize {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.SetMenuItemSizeEvent = ((__VLMenuPlus_SetMenuItemSizeEventHandler)(System.Delegate.Combine(this.SetMenuItemSizeEvent, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.SetMenuItemSizeEvent = ((__VLMenuPlus_SetMenuItemSizeEventHandler)(System.Delegate.Remove(this.SetMenuItemSizeEvent, value)));
            }
        }
        
        public event __VLMenuPlus_SetMenuItemAttributesEventHandler SetMenuItemAttributes {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                this.SetMenuItemAttributesEvent = ((__VLMenuPlus_SetMenuItemAttributesEventHandler)(System.Delegate.Combine(this.SetMenuItemAttributesEvent, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                this.SetMenuItemAttributesEvent = ((__VLMenuPlus_SetMenuItemAttributesEventHandler)(System.Delegate.Remove(this.SetMenuItemAttributesEvent, value)));
            }
        }
        
        /// <summary>
        /// This is the method registered as the about-box delegate in the constructor. It throws
        /// rather than returning quietly when the component is not attached.
        /// </summary>
        public virtual void CtlShowAboutBox() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CtlShowAboutBox", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.ShowAboutBox();
        }
        
        /// <summary>
        /// Takes a COM StdFont directly, while GetMenuShortcutFont returns a System.Drawing Font,
        /// so setting and getting use different types.
        /// </summary>
        public virtual void SetMenuShortcutFont(stdole.StdFont aFont) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetMenuShortcutFont", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.SetMenuShortcutFont(aFont);
        }
        
        /// <summary>
        /// Same asymmetry as SetMenuShortcutFont: a StdFont goes in, and GetMenuCaptionFont gives
        /// back a converted Font.
        /// </summary>
        public virtual void SetMenuCaptionFont(stdole.StdFont aFont) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetMenuCaptionFont", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.SetMenuCaptionFont(aFont);
        }
        
        /// <summary>
        /// The image list is typed object and forwarded unconverted; this wrapper does not check
        /// what kind of object it is.
        /// </summary>
        public virtual void SetImageList(object anImgListControl) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetImageList", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.SetImageList(anImgListControl);
        }
        
        /// <summary>
        /// The caption string is forwarded as is, with no trimming or null check here.
        /// </summary>
        public virtual void RemoveMessage(string sCaption) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RemoveMessage", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.RemoveMessage(sCaption);
        }
        
        /// <summary>
        /// hWindow is a 32-bit int. bStop is marked Optional so callers may leave it out, and
        /// whatever arrives for it is forwarded unchanged.
        /// </summary>
        public virtual void RegisterWindowMenu(int hWindow, [Optional()] object bStop) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RegisterWindowMenu", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.RegisterWindowMenu(hWindow, bStop);
        }
        
        /// <summary>
        /// GetFontFromIFont converts the component's COM font into a System.Drawing Font on each
        /// call.
        /// </summary>
        public virtual System.Drawing.Font GetMenuShortcutFont() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetMenuShortcutFont", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return GetFontFromIFont(this.ocx.GetMenuShortcutFont());
        }
        
        public virtual System.Drawing.Font GetMenuCaptionFont() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetMenuCaptionFont", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return GetFontFromIFont(this.ocx.GetMenuCaptionFont());
        }
        
        /// <summary>
        /// Returns the component's object untyped, so callers cast it themselves.
        /// </summary>
        public virtual object GetImageList() {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetImageList", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetImageList();
        }
        
        /// <summary>
        /// The three GetDefaultPicture methods differ only in how many selectors they pass. They
        /// take the caption alone, the caption with a language, or the caption with a language and
        /// an icon set, and each result goes through the same picture-to-Image conversion as
        /// BackgroundPicture.
        /// </summary>
        public virtual Image GetDefaultPictureEx2(string sCaption, vlMenu.vlLanguage eLanguage, vlMenu.vlMenuIconSet eMenuIconSet) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetDefaultPictureEx2", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return GetPictureFromIPicture(this.ocx.GetDefaultPictureEx2(sCaption, eLanguage, eMenuIconSet));
        }
        
        public virtual Image GetDefaultPictureEx(string sCaption, vlMenu.vlLanguage eLanguage) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetDefaultPictureEx", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return GetPictureFromIPicture(this.ocx.GetDefaultPictureEx(sCaption, eLanguage));
        }
        
        public virtual Image GetDefaultPicture(string sCaption) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetDefaultPicture", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return GetPictureFromIPicture(this.ocx.GetDefaultPicture(sCaption));
        }
        
        /// <summary>
        /// Forwards the caption and returns the component's string unchanged.
        /// </summary>
        public virtual string GetCleanCaption(string sCaption) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetCleanCaption", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetCleanCaption(sCaption);
        }
        
        /// <summary>
        /// Forwards the caption and help message as two separate strings, without checks.
        /// </summary>
        public virtual void AddMessage(string sCaption, string sHelpMessage) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AddMessage", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.AddMessage(sCaption, sHelpMessage);
        }
        
        /// <summary>
        /// Takes one combined string where AddMessage takes two. Any splitting of that string
        /// happens in the component, not here.
        /// </summary>
        public virtual void AddCompositeMessage(string sComposite) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AddCompositeMessage", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.AddCompositeMessage(sComposite);
        }
        
        /// <summary>
        /// Takes its language per call rather than reading the Language property.
        /// </summary>
        public virtual string GetDefaultHelpMessage(string sCaption, vlMenu.vlLanguage eLanguage) {
            if ((this.ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetDefaultHelpMessage", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetDefaultHelpMessage(sCaption, eLanguage);
        }
        
        /// <summary>
        /// Uses ocx, so it depends on AttachInterfaces having set ocx first. The multicaster is
        /// built around this instance and registered on the component's __VLMenuPlus event
        /// interface through a connection point.
        /// </summary>
        protected override void CreateSink() {
            try {
                this.eventMulticaster = new AxVLMenuPlusEventMulticaster(this);
                // Any failure here is caught and ignored. Properties and methods still work, but
                // no events reach the handlers, and cookie stays null.
                this.cookie = new System.Windows.Forms.AxHost.ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof(vlMenu.__VLMenuPlus));
            }
            catch (System.Exception ) {
            }
        }
        
        /// <summary>
        /// Breaks the link made in CreateSink. If cookie is null because CreateSink failed, the
        /// resulting exception is caught and ignored.
        /// </summary>
        protected override void DetachSink() {
            try {
                this.cookie.Disconnect();
            }
            catch (System.Exception ) {
            }
        }
        
        protected override void AttachInterfaces() {
            try {
                // GetOcx returns the live COM object. If the cast to _VLMenuPlus fails, the catch
                // leaves ocx null, and every member then throws InvalidActiveXStateException.
                this.ocx = ((vlMenu._VLMenuPlus)(this.GetOcx()));
            }
            catch (System.Exception ) {
            }
        }
        
        /// <summary>
        /// Internal, so only code in this assembly, such as the multicaster built around this
        /// instance, can fire the event. With no handlers attached, the call does nothing.
        /// </summary>
        internal void RaiseOnClearMenuHelp(object sender, System.EventArgs e) {
            if ((this.ClearMenuHelpEvent != null)) {
                this.ClearMenuHelpEvent(sender, e);
            }
        }
        
        /// <summary>
        /// The sender and argument object go unchanged to every handler in the chain, in the order
        /// the handlers subscribed.
        /// </summary>
        internal void RaiseOnShowMenuHelp(object sender, __VLMenuPlus_ShowMenuHelpEvent e) {
            if ((this.ShowMenuHelpEvent != null)) {
                this.ShowMenuHelpEvent(sender, e);
            }
        }
        
        /// <summary>
        /// An exception from one handler stops the later handlers in the chain and propagates to
        /// the caller of this method.
        /// </summary>
        internal void RaiseOnDrawMenuItemEx(object sender, __VLMenuPlus_DrawMenuItemExEvent e) {
            if ((this.DrawMenuItemExEvent != null)) {
                this.DrawMenuItemExEvent(sender, e);
            }
        }
        
        /// <summary>
        /// Handlers run on whatever thread calls this method; the wrapper does no marshalling of
        /// its own.
        /// </summary>
        internal void RaiseOnDrawMenuItem(object sender, __VLMenuPlus_DrawMenuItemEvent e) {
            if ((this.DrawMenuItemEvent != null)) {
                this.DrawMenuItemEvent(sender, e);
            }
        }
        
        /// <summary>
        /// Every handler receives the same argument object, so a change one handler makes to it is
        /// visible to the handlers after it.
        /// </summary>
        internal void RaiseOnSetMenuItemSize(object sender, __VLMenuPlus_SetMenuItemSizeEvent e) {
            if ((this.SetMenuItemSizeEvent != null)) {
                this.SetMenuItemSizeEvent(sender, e);
            }
        }
        
        /// <summary>
        /// Raises the designer's default event through the same null test and chained invoke as the
        /// other Raise methods.
        /// </summary>
        internal void RaiseOnSetMenuItemAttributes(object sender, __VLMenuPlus_SetMenuItemAttributesEvent e) {
            if ((this.SetMenuItemAttributesEvent != null)) {
                this.SetMenuItemAttributesEvent(sender, e);
            }
        }
    }
}
