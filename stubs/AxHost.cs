// Stand-in for System.Windows.Forms.AxHost, whose Mono version cannot host a control. It creates
// the stand-in class whose Guid is the class id, hands it this host as its site, connects event
// sinks and converts colours, pictures and fonts between .NET and the stdole stand-ins.
using System;
using System.ComponentModel;
using System.Drawing;
using System.Linq;

namespace System.Windows.Forms
{
    /// <summary>What a stand-in control implements to learn the host it sits on.</summary>
    public interface IOleObject
    {
        void SetClientSite(Control site);
    }

    /// <summary>What a stand-in control implements to take event sinks.</summary>
    public interface IConnectionPointContainer
    {
        void Advise(object sink);
        void Unadvise(object sink);
    }

    public abstract class AxHost : Control, ISupportInitialize
    {
        private readonly Guid clsid;
        private object instance;
        private AboutBoxDelegate aboutBoxDelegate;

        protected AxHost(string clsid)
        {
            this.clsid = new Guid(clsid);
            CreateOcx();
        }

        [AttributeUsage(AttributeTargets.Class)]
        public sealed class ClsidAttribute : Attribute
        {
            private readonly string val;
            public ClsidAttribute(string clsid) { val = clsid; }
            public string Value { get { return val; } }
        }

        /// <summary>Saved control state; the stand-in keeps none.</summary>
        [Serializable]
        public class State
        {
        }

        public State OcxState { get; set; }

        public enum ActiveXInvokeKind { MethodInvoke, PropertyGet, PropertySet }

        public class InvalidActiveXStateException : Exception
        {
            public InvalidActiveXStateException(string name, ActiveXInvokeKind kind)
                : base(kind + " of " + name + " before the control was created") { }
        }

        protected delegate void AboutBoxDelegate();

        protected void SetAboutBoxDelegate(AboutBoxDelegate d) { aboutBoxDelegate = d; }

        public void ShowAboutBox() { if (aboutBoxDelegate != null) aboutBoxDelegate(); }

        public void BeginInit() { }
        public void EndInit() { }

        /// <summary>
        /// Creates the class registered under the class id right away, so the designer's code can
        /// use the control at once; with no such class the control stays uncreated.
        /// </summary>
        private void CreateOcx()
        {
            Type type = AppDomain.CurrentDomain.GetAssemblies().SelectMany(TypesOf)
                .FirstOrDefault(t => t.IsClass && !t.IsAbstract && t.GUID == clsid
                    && Attribute.IsDefined(t, typeof(System.Runtime.InteropServices.GuidAttribute)));
            if (type == null) return;
            instance = Activator.CreateInstance(type);
            IOleObject ole = instance as IOleObject;
            if (ole != null) ole.SetClientSite(this);
            AttachInterfaces();
            CreateSink();
        }

        private static Type[] TypesOf(System.Reflection.Assembly a)
        {
            try { return a.GetTypes(); } catch (Exception) { return new Type[0]; }
        }

        public object GetOcx() { return instance; }

        protected virtual void AttachInterfaces() { }
        protected virtual void CreateSink() { }
        protected virtual void DetachSink() { }

        /// <summary>Hands the host's Enabled on to the control's own Enabled property.</summary>
        protected override void OnEnabledChanged(EventArgs e)
        {
            base.OnEnabledChanged(e);
            if (instance != null) instance.GetType().GetProperty("Enabled").SetValue(instance, Enabled, null);
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing && instance != null) DetachSink();
            base.Dispose(disposing);
        }

        public class ConnectionPointCookie
        {
            private IConnectionPointContainer source;
            private readonly object sink;

            public ConnectionPointCookie(object source, object sink, Type eventInterface)
            {
                if (!eventInterface.IsInstanceOfType(sink)) throw new InvalidCastException("The sink does not implement " + eventInterface);
                this.source = source as IConnectionPointContainer;
                if (this.source == null) throw new ArgumentException("The object has no connection points", "source");
                this.sink = sink;
                this.source.Advise(sink);
            }

            public void Disconnect()
            {
                if (source != null) source.Unadvise(sink);
                source = null;
            }
        }

        protected static Color GetColorFromOleColor(uint color)
        {
            return ColorTranslator.FromOle(unchecked((int)color));
        }

        protected static uint GetOleColorFromColor(Color color)
        {
            return unchecked((uint)ColorTranslator.ToOle(color));
        }

        protected static object GetIPictureFromPicture(Image image)
        {
            return image == null ? null : new stdole.StdPicture(image);
        }

        protected static Image GetPictureFromIPicture(object picture)
        {
            stdole.StdPicture p = picture as stdole.StdPicture;
            return p == null ? null : p.Image;
        }

        protected static Font GetFontFromIFont(object font)
        {
            stdole.StdFont f = font as stdole.StdFont;
            return f == null ? null : new Font(f.Name, (float)f.Size);
        }
    }
}
