// Stand-in for the stdole COM types: a font described by name and size, and a picture that holds
// a .NET Image.
namespace stdole
{
    public interface StdFont
    {
        string Name { get; set; }
        decimal Size { get; set; }
    }

    public class StdFontClass : StdFont
    {
        public string Name { get; set; }
        public decimal Size { get; set; }
    }

    public class StdPicture
    {
        public StdPicture(System.Drawing.Image image) { Image = image; }
        public System.Drawing.Image Image { get; private set; }
    }
}
