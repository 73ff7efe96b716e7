/*
 * Forwards click and double-click callbacks received through the _DDwgThumbnailEvents interface to
 * the owning AxDwgThumbnail, which raises them as its own events.
 */
namespace AxDWGTHUMBNAILLib
{
    using System;
    using System.Runtime.InteropServices;

    [ClassInterface(ClassInterfaceType.None)]
    public class AxDwgThumbnailEventMulticaster : DWGTHUMBNAILLib._DDwgThumbnailEvents
    {
        private AxDwgThumbnail parent;

        public AxDwgThumbnailEventMulticaster(AxDwgThumbnail parent)
        {
            this.parent = parent;
        }

        public virtual void Click()
        {
            // The wrapper itself is passed as sender, along with an EventArgs that carries no
            // data.
            parent.RaiseOnClickEvent(parent, new EventArgs());
        }

        public virtual void DblClick()
        {
            parent.RaiseOnDblClickEvent(parent, new EventArgs());
        }
    }
}
