// Stand-in for DevExpress.XtraBars and DevExpress.XtraBars.Ribbon (DevExpress): bar items that raise ItemClick,
// a ribbon shown as a plain ToolStrip with one button per item link of its pages' groups, and a status bar
// shown as a StatusStrip with the captions of its item links.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.XtraBars.Ribbon;

namespace DevExpress.XtraBars
{
    public delegate void ItemClickEventHandler(object sender, ItemClickEventArgs e);

    public partial class ItemClickEventArgs : EventArgs
    {
        public ItemClickEventArgs(BarItem item)
        {
            Item = item;
        }

        public BarItem Item { get; private set; }
    }

    public partial class BarItem : Component
    {
        private string _caption;
        private bool _enabled = true;
        private readonly List<ToolStripItem> _links = new List<ToolStripItem>();

        public event ItemClickEventHandler ItemClick;

        public string Caption
        {
            get { return _caption; }
            set { _caption = value; _links.ForEach(l => l.Text = value); }
        }

        public bool Enabled
        {
            get { return _enabled; }
            set { _enabled = value; _links.ForEach(l => l.Enabled = value); }
        }

        public Image Glyph { get; set; }

        public Image LargeGlyph { get; set; }

        public int Id { get; set; }

        public string Name { get; set; }

        public RibbonItemStyles RibbonStyle { get; set; }

        public void PerformClick()
        {
            if (ItemClick != null)
                ItemClick(this, new ItemClickEventArgs(this));
        }

        /// <summary>Shows this item in a tool strip item that follows its caption and state.</summary>
        internal ToolStripItem Link(ToolStripItem item)
        {
            item.Text = _caption;
            item.Enabled = _enabled;
            item.Image = Glyph;
            _links.Add(item);
            return item;
        }
    }

    public partial class BarButtonItem : BarItem
    {
    }

    public partial class BarLargeButtonItem : BarButtonItem
    {
    }

    public partial class BarStaticItem : BarItem
    {
        public StringAlignment TextAlignment { get; set; }
    }

    public partial class BarManager : Component
    {
    }

    public partial class BarDockControl : Control
    {
    }

    public partial class BarItemLinkCollection : List<BarItem>
    {
        internal event Action<BarItem> Added;

        public new void Add(BarItem item)
        {
            base.Add(item);
            if (Added != null)
                Added(item);
        }
    }
}

namespace DevExpress.XtraBars.Ribbon
{
    [Flags]
    public enum RibbonItemStyles
    {
        Default = 0,
        Large = 1,
        SmallWithText = 2,
        SmallWithoutText = 4,
        All = 7
    }

    public partial class RibbonBarItemCollection : List<BarItem>
    {
    }

    public partial class RibbonPageGroup : Component
    {
        public RibbonPageGroup()
        {
            ItemLinks = new BarItemLinkCollection();
        }

        public BarItemLinkCollection ItemLinks { get; private set; }

        public string Name { get; set; }

        public string Text { get; set; }
    }

    public partial class RibbonPageGroupCollection : List<RibbonPageGroup>
    {
    }

    public partial class RibbonPage : Component
    {
        public RibbonPage()
        {
            Groups = new RibbonPageGroupCollection();
        }

        public RibbonPageGroupCollection Groups { get; private set; }

        public string Name { get; set; }

        public string Text { get; set; }
    }

    public partial class RibbonPageCollection : List<RibbonPage>
    {
    }

    public partial class RibbonControl : ToolStrip, ISupportInitialize
    {
        public RibbonControl()
        {
            ExpandCollapseItem = new BarButtonItem();
            Pages = new RibbonPageCollection();
            Dock = DockStyle.Top;
        }

        public BarButtonItem ExpandCollapseItem { get; private set; }

        public new RibbonBarItemCollection Items { get; } = new RibbonBarItemCollection();

        public int MaxItemId { get; set; }

        public RibbonPageCollection Pages { get; private set; }

        public RibbonStatusBar StatusBar { get; set; }

        public void BeginInit()
        {
        }

        /// <summary>Shows a button for every item link of every group, the groups parted by separators.</summary>
        public void EndInit()
        {
            base.Items.Clear();
            foreach (RibbonPage page in Pages)
                foreach (RibbonPageGroup group in page.Groups)
                {
                    if (base.Items.Count > 0)
                        base.Items.Add(new ToolStripSeparator());
                    foreach (BarItem item in group.ItemLinks)
                    {
                        BarItem clicked = item;
                        base.Items.Add(item.Link(new ToolStripButton(null, null, (s, e) => clicked.PerformClick())));
                    }
                }
        }
    }

    public partial class RibbonStatusBar : StatusStrip
    {
        public RibbonStatusBar()
        {
            ItemLinks = new BarItemLinkCollection();
            ItemLinks.Added += item => base.Items.Add(item.Link(new ToolStripStatusLabel()));
        }

        public BarItemLinkCollection ItemLinks { get; private set; }

        public RibbonControl Ribbon { get; set; }
    }
}

namespace DevExpress.XtraTab
{
    public enum ClosePageButtonShowMode
    {
        Default,
        InAllTabPageHeaders,
        InActiveTabPageHeader,
        InAllTabPagesAndTabControlHeader,
        InActiveTabPageAndTabControlHeader,
        InTabControlHeader
    }
}

namespace DevExpress.XtraTabbedMdi
{
    /// <summary>Shows the MDI children of its parent as tabs; here the children stay plain MDI windows.</summary>
    public partial class XtraTabbedMdiManager : Component, ISupportInitialize
    {
        public XtraTabbedMdiManager(IContainer container)
        {
            if (container != null)
                container.Add(this);
        }

        public DevExpress.XtraTab.ClosePageButtonShowMode ClosePageButtonShowMode { get; set; }

        public Form MdiParent { get; set; }

        public void BeginInit()
        {
        }

        public void EndInit()
        {
        }
    }
}

namespace DevExpress.UserSkins
{
    /// <summary>The extra skins; plain WinForms has no skins to register.</summary>
    public static partial class BonusSkins
    {
        public static void Register()
        {
        }
    }
}

namespace DevExpress.Skins
{
    /// <summary>Skins on forms; plain WinForms forms keep their own look.</summary>
    public static partial class SkinManager
    {
        public static void EnableFormSkins()
        {
        }
    }
}
