// Stand-in for the ActiveX host of the DWG thumbnail control (COM; a renderer), which can't be had
// here: a plain Windows Forms control, not an AxHost. Its clicks go through the event sink
// (AxDwgThumbnailEventMulticaster) as the control's would.
namespace AxDWGTHUMBNAILLib
{
    using System;

    public class AxDwgThumbnail : System.Windows.Forms.Control
    {
        private AxDwgThumbnailEventMulticaster eventMulticaster;

        public new event EventHandler Click;

        public event EventHandler DblClick;

        public AxDwgThumbnail()
        {
            eventMulticaster = new AxDwgThumbnailEventMulticaster(this);
        }

        protected override void OnClick(EventArgs e)
        {
            eventMulticaster.Click();
        }

        protected override void OnDoubleClick(EventArgs e)
        {
            eventMulticaster.DblClick();
        }

        internal void RaiseOnClickEvent(object sender, EventArgs e)
        {
            if (Click != null)
                Click(sender, e);
        }

        internal void RaiseOnDblClickEvent(object sender, EventArgs e)
        {
            if (DblClick != null)
                DblClick(sender, e);
        }
    }
}
