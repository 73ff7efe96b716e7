// Stand-in for the Infragistics WinForms controls (that no registry serves), written on standard
// Windows Forms controls. This file: Infragistics.Win.Misc (button and label).
using System.Windows.Forms;

namespace Infragistics.Win.Misc
{
    public class UltraButton : Button
    {
        readonly AppearanceHost appearance;
        public UltraButton() { appearance = new AppearanceHost(this); }
        public Appearance Appearance { get => appearance.Get(); set => appearance.Set(value); }
    }

    public class UltraLabel : Label
    {
        readonly AppearanceHost appearance;
        public UltraLabel() { appearance = new AppearanceHost(this); }
        public Appearance Appearance { get => appearance.Get(); set => appearance.Set(value); }
    }
}
