using System;
using System.Collections;
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Windows.Forms;
using Xceed.SmartUI.Forms;
using Xceed.SmartUI.Layouts;
using Xceed.SmartUI.Win32;

namespace Xceed.SmartUI
{
  /// <summary>
  /// A control that shows SmartItems. It lays them out, paints them, and turns mouse, keyboard and
  /// focus input into the items' events.
  /// </summary>
  [DefaultEvent( "ItemClick" )]
  public class SmartControl : Control
  {
    #region Constructors

    public SmartControl()
      : this( null )
    {
    }

    /// <summary>
    /// A control over existing items (a drop-down's), or over a new root collection when null.
    /// </summary>
    internal SmartControl( SmartItemCollection items )
    {
      this.SetStyle( ControlStyles.UserPaint | ControlStyles.AllPaintingInWmPaint | ControlStyles.OptimizedDoubleBuffer |
        ControlStyles.ResizeRedraw | ControlStyles.Selectable, true );

      if( items == null )
      {
        items = new SmartItemCollection( null );
        items.SmartControl = this;
      }

      m_items = items;

      if( m_items.Layout == null )
        m_items.SetLayout( new StackLayout() );
    }

    #endregion

    #region Items and selection

    /// <summary>
    /// The root items; never null and always with a layout.
    /// </summary>
    [DesignerSerializationVisibility( DesignerSerializationVisibility.Content )]
    public SmartItemCollection Items
    {
      get { return m_items; }
    }

    /// <summary>
    /// The selected item. There is one selection per root control: a drop-down's control reads
    /// and sets its root's.
    /// </summary>
    [Browsable( false )]
    [DesignerSerializationVisibility( DesignerSerializationVisibility.Hidden )]
    public SmartItem SelectedItem
    {
      get
      {
        if( this.RootControl != this )
          return this.RootControl.SelectedItem;

        return m_selectedItem;
      }
      set
      {
        if( this.RootControl != this )
        {
          this.RootControl.SelectedItem = value;
          return;
        }

        if( m_selectedItem == value )
          return;

        SmartItem oldItem = m_selectedItem;
        m_selectedItem = value;

        if( oldItem != null )
        {
          oldItem.InvokeSelectedChanged();
          oldItem.Invalidate();
          oldItem.CheckVirtualControlNeed();
        }

        if( value != null )
        {
          value.InvokeSelectedChanged();
          value.Invalidate();
        }
      }
    }

    /// <summary>
    /// The item under the mouse, in this control or in its open drop-downs.
    /// </summary>
    public SmartItem GetMouseOverSmartItem()
    {
      if( m_mouseOverItem != null )
        return m_mouseOverItem;

      if( m_dropDownForm != null && m_dropDownForm.SmartControl != null )
        return m_dropDownForm.SmartControl.GetMouseOverSmartItem();

      return null;
    }

    /// <summary>
    /// The item after the given one in a depth-first walk of all the items (child items right
    /// after their parent); null gives the first item, and the last one gives null.
    /// </summary>
    public SmartItem GetNextItem( SmartItem item )
    {
      if( item == null )
        return ( m_items.Count > 0 ) ? m_items[ 0 ] : null;

      if( item.Items.Count > 0 )
        return item.Items[ 0 ];

      while( item != null )
      {
        SmartItemCollection collection = item.ContainingCollection;
        if( collection == null )
          return null;

        if( item.Index + 1 < collection.Count )
          return collection[ item.Index + 1 ];

        if( collection == m_items )
          return null;

        item = collection.ParentItem;
      }

      return null;
    }

    /// <summary>
    /// Raised when an item of this control, or of its drop-downs, is clicked.
    /// </summary>
    [Category( "Action" )]
    public event SmartItemClickEventHandler ItemClick;

    protected virtual void OnItemClick( SmartItemClickEventArgs e )
    {
      if( ItemClick != null )
        ItemClick( this, e );
    }

    /// <summary>
    /// Gives the item its Click, then raises the root control's ItemClick; disabled items get
    /// neither.
    /// </summary>
    internal void InvokeItemClick( SmartItem item, ClickSource clickSource )
    {
      SmartItemClickEventArgs e = new SmartItemClickEventArgs( item, clickSource );
      item.InvokeOnClick( e );

      if( item.IsEnabled || m_smartDesignMode )
        this.RootControl.OnItemClick( e );
    }

    /// <summary>
    /// Forgets an item that leaves the control: its selection, hover and press.
    /// </summary>
    internal void ReleaseItem( SmartItem item )
    {
      if( item.IsSelected )
        this.SelectedItem = null;

      if( m_mouseOverItem == item )
        this.SetMouseOverItem( null );

      if( m_downItem == item )
        m_downItem = null;
    }

    /// <summary>
    /// The control that holds the selection; a drop-down's control overrides it.
    /// </summary>
    internal virtual SmartControl RootControl
    {
      get { return this; }
    }

    #endregion

    #region Appearance

    [DefaultValue( null )]
    public ImageList ItemsImageList
    {
      get { return m_itemsImageList; }
      set
      {
        if( m_itemsImageList != value )
        {
          m_itemsImageList = value;
          m_items.Refresh( true );
        }
      }
    }

    [DefaultValue( global::Xceed.SmartUI.UIStyle.UIStyle.Classic )]
    public global::Xceed.SmartUI.UIStyle.UIStyle UIStyle
    {
      get { return m_uiStyle; }
      set
      {
        m_uiStyle = value;
        this.Invalidate();
      }
    }

    /// <summary>
    /// From 0 to 1: the opacity the items are painted with.
    /// </summary>
    [DefaultValue( 1.0 )]
    public double Opacity
    {
      get { return m_opacity; }
      set
      {
        m_opacity = value;
        this.Invalidate();
      }
    }

    /// <summary>
    /// Whether mnemonics are underlined: when set, or when Windows shows keyboard cues.
    /// </summary>
    internal bool InternalShowKeyboardCues
    {
      get { return m_showKeyboardCues || this.ShowKeyboardCues; }
      set
      {
        m_showKeyboardCues = value;
        this.Invalidate();
      }
    }

    #endregion

    #region State read by the items

    internal SmartItem DownSmartItemInternal
    {
      get { return m_downItem; }
    }

    internal bool DesignModeInternal
    {
      get { return this.DesignMode; }
    }

    internal bool SmartDesignMode
    {
      get { return m_smartDesignMode; }
    }

    internal void SetSmartDesignMode( bool value )
    {
      m_smartDesignMode = value;
      m_items.SmartDesignMode = value;
      this.Invalidate();
    }

    internal bool SubControlHasFocus
    {
      get { return this.ContainsFocus && !this.Focused; }
    }

    /// <summary>
    /// True while OnLeave runs.
    /// </summary>
    internal bool WhileLeaving
    {
      get { return m_whileLeaving; }
    }

    /// <summary>
    /// True while the control gives itself the focus, so a virtual control does not take it.
    /// </summary>
    internal bool FocusSetByCode
    {
      get { return m_focusSetByCode; }
    }

    #endregion

    #region Updates

    internal void UpdateInvalidatedRegion()
    {
      this.Update();
    }

    internal void InvalidateRectangle( Rectangle rectangle, Point offset )
    {
      rectangle.Offset( offset );
      this.Invalidate( rectangle );
    }

    /// <summary>
    /// Layouts wait until the matching ResumeUpdate; calls nest.
    /// </summary>
    internal void SuspendUpdate()
    {
      m_suspendCount++;
    }

    internal void ResumeUpdate()
    {
      if( m_suspendCount > 0 && --m_suspendCount == 0 )
        m_items.Refresh();
    }

    internal bool IsUpdateSuspended
    {
      get { return ( m_suspendCount > 0 ); }
    }

    #endregion

    #region Drop-down

    /// <summary>
    /// The drop-down form this control has open; a nested one is its SmartControl's.
    /// </summary>
    internal DropDownForm DropDownForm
    {
      get { return m_dropDownForm; }
    }

    internal DropDownForm FindDropDownForm( IntPtr handle )
    {
      for( DropDownForm form = m_dropDownForm; form != null; form = ( form.SmartControl == null ) ? null : form.SmartControl.DropDownForm )
      {
        if( form.Handle == handle )
          return form;
      }

      return null;
    }

    /// <summary>
    /// Shows the item's child items in a form of its drop-down type, at the given screen bounds
    /// and at least as large as the items need.
    /// </summary>
    internal void DoDropDown( SmartItem item, Rectangle bounds )
    {
      if( item.DropDownFormType == null )
        return;

      this.CloseDropDownForm();

      DropDownForm form = (DropDownForm)Activator.CreateInstance( item.DropDownFormType );
      SmartControl subControl = item.CreateSubSmartControl();
      form.SetSmartControl( subControl );

      Size needed = subControl.Items.Layout.SizeNeededForDrawingSmartItems;
      form.Bounds = new Rectangle( bounds.Location, new Size( Math.Max( bounds.Width, needed.Width ), Math.Max( bounds.Height, needed.Height ) ) );
      m_dropDownForm = form;

      // Only the root watches for clicks outside its drop-downs.
      if( this.RootControl == this && m_mouseHook == null )
        m_mouseHook = new MouseHook( this );

      form.Show();
    }

    /// <summary>
    /// Closes the open drop-down form, nested ones first.
    /// </summary>
    internal void CloseDropDownForm()
    {
      DropDownForm form = m_dropDownForm;
      if( form == null )
        return;

      m_dropDownForm = null;

      if( form.SmartControl != null )
        form.SmartControl.Items.DroppedDownItem = null;

      if( m_mouseHook != null )
      {
        m_mouseHook.Unhook();
        m_mouseHook = null;
      }

      form.Dispose();
    }

    #endregion

    #region Keyboard

    /// <summary>
    /// While a drop-down is open its control takes the keys. Otherwise the selected item gets the
    /// key; unhandled, the arrows move the selection, Enter and Space click the selected item or
    /// open its drop-down, and Escape closes the drop-down this control shows.
    /// </summary>
    internal void InvokeKeyDown( KeyEventArgs e )
    {
      if( m_dropDownForm != null && m_dropDownForm.SmartControl != null )
      {
        m_dropDownForm.SmartControl.InvokeKeyDown( e );
        return;
      }

      SmartItem item = this.SelectedItem;
      if( item != null )
        item.InvokeKeyDown( e );

      if( e.Handled )
        return;

      switch( e.KeyCode )
      {
        case Keys.Up:
        case Keys.Left:
          e.Handled = this.SelectNextItem( item, false );
          break;

        case Keys.Down:
        case Keys.Right:
          e.Handled = this.SelectNextItem( item, true );
          break;

        case Keys.Enter:
        case Keys.Space:
          if( item != null && item.ParentSmartControl == this )
          {
            if( item.HasDropDown )
              item.OpenDropDown();
            else
              this.InvokeItemClick( item, ClickSource.Keyboard );

            e.Handled = true;
          }
          break;

        case Keys.Escape:
          if( m_items.ParentItem != null )
          {
            m_items.ParentItem.CloseDropDown();
            e.Handled = true;
          }
          break;
      }
    }

    internal void InvokeKeyUp( KeyEventArgs e )
    {
      if( m_dropDownForm != null && m_dropDownForm.SmartControl != null )
      {
        m_dropDownForm.SmartControl.InvokeKeyUp( e );
        return;
      }

      SmartItem item = this.SelectedItem;
      if( item != null )
        item.InvokeKeyUp( e );
    }

    protected override void OnKeyDown( KeyEventArgs e )
    {
      base.OnKeyDown( e );

      if( !e.Handled )
        this.InvokeKeyDown( e );
    }

    protected override void OnKeyPress( KeyPressEventArgs e )
    {
      base.OnKeyPress( e );

      SmartItem item = this.SelectedItem;
      if( !e.Handled && item != null )
        item.InvokeKeyPress( e );
    }

    protected override void OnKeyUp( KeyEventArgs e )
    {
      base.OnKeyUp( e );

      if( !e.Handled )
        this.InvokeKeyUp( e );
    }

    protected override bool IsInputKey( Keys keyData )
    {
      switch( keyData & Keys.KeyCode )
      {
        case Keys.Up:
        case Keys.Down:
        case Keys.Left:
        case Keys.Right:
          return true;
      }

      return base.IsInputKey( keyData );
    }

    /// <summary>
    /// Tab and Shift+Tab move to the next item that wants a tab stop; without one, the focus
    /// leaves the control as usual.
    /// </summary>
    protected override bool ProcessDialogKey( Keys keyData )
    {
      if( ( keyData & Keys.KeyCode ) == Keys.Tab && ( keyData & ( Keys.Control | Keys.Alt ) ) == Keys.None )
      {
        bool forward = ( ( keyData & Keys.Shift ) == Keys.None );
        SmartItem current = this.SelectedItem;
        ArrayList order = this.GetItemsInOrder();
        int step = forward ? 1 : -1;
        int index = order.IndexOf( current );

        if( index < 0 )
          index = forward ? -1 : order.Count;

        for( index += step; index >= 0 && index < order.Count; index += step )
        {
          SmartItem item = (SmartItem)order[ index ];
          if( item.AllowTabStopInternal( current, forward ) )
          {
            item.Select();
            item.EnsureVisible();
            return true;
          }
        }
      }

      return base.ProcessDialogKey( keyData );
    }

    /// <summary>
    /// Alt plus a mnemonic letter acts on the item with that mnemonic.
    /// </summary>
    protected override bool ProcessMnemonic( char charCode )
    {
      if( !this.Enabled || !this.Visible || m_smartDesignMode )
        return false;

      return m_items.OnShortcut( Keys.Alt | (Keys)char.ToUpperInvariant( charCode ) );
    }

    private bool SelectNextItem( SmartItem current, bool forward )
    {
      ArrayList order = new ArrayList();
      foreach( SmartItem item in this.GetItemsInOrder() )
      {
        if( item.CanBeSelected )
          order.Add( item );
      }

      if( order.Count == 0 )
        return false;

      int index = order.IndexOf( current );
      if( index < 0 )
        index = forward ? 0 : order.Count - 1;
      else
        index = forward ? Math.Min( index + 1, order.Count - 1 ) : Math.Max( index - 1, 0 );

      SmartItem next = (SmartItem)order[ index ];
      next.Select();
      next.EnsureVisible();
      return true;
    }

    private ArrayList GetItemsInOrder()
    {
      ArrayList order = new ArrayList();
      for( SmartItem item = this.GetNextItem( null ); item != null; item = this.GetNextItem( item ) )
      {
        if( !item.IsInternal )
          order.Add( item );
      }

      return order;
    }

    #endregion

    #region Mouse

    /// <summary>
    /// The deepest shown item at a client point, scroll bar parts included.
    /// </summary>
    internal SmartItem HitTestItem( Point point )
    {
      return this.HitTestCollection( m_items, point );
    }

    private SmartItem HitTestCollection( SmartItemCollection items, Point point )
    {
      if( items.VerticalScrollBarShown )
      {
        SmartItem part = this.HitTestCollection( items.VerticalScrollBar, point );
        if( part != null )
          return part;
      }

      for( int i = items.Count - 1; i >= 0; i-- )
      {
        SmartItem item = items[ i ];
        if( !item.IsVisible || !item.DisplayRectangle.Contains( point ) )
          continue;

        if( !item.HasDropDown && item.Items.Layout != null )
        {
          SmartItem child = this.HitTestCollection( item.Items, point );
          if( child != null )
            return child;
        }

        return item;
      }

      return null;
    }

    private void SetMouseOverItem( SmartItem item )
    {
      if( m_mouseOverItem == item )
        return;

      SmartItem oldItem = m_mouseOverItem;

      // Stored first: MouseLeave and MouseEnter read HasMouseOver.
      m_mouseOverItem = item;

      if( oldItem != null )
      {
        oldItem.InvokeMouseLeave();
        oldItem.Invalidate();
      }

      if( item != null )
      {
        item.InvokeMouseEnter();
        item.Invalidate();
      }

      if( m_toolTip == null )
        m_toolTip = new ToolTip();

      m_toolTip.SetToolTip( this, ( item == null ) ? string.Empty : item.ToolTipText );
    }

    protected override void OnMouseMove( MouseEventArgs e )
    {
      base.OnMouseMove( e );

      SmartItem item = this.HitTestItem( e.Location );
      this.SetMouseOverItem( item );

      // A pressed item keeps the moves until the button is released, like a mouse capture.
      SmartItem target = ( m_downItem != null ) ? m_downItem : item;
      if( target != null )
        target.InvokeMouseMove( e );
    }

    protected override void OnMouseLeave( EventArgs e )
    {
      base.OnMouseLeave( e );

      // Moving onto a child control, such as a live virtual control, keeps the hover.
      Point point = this.PointToClient( Control.MousePosition );
      foreach( Control child in this.Controls )
      {
        if( child.Visible && child.Bounds.Contains( point ) )
          return;
      }

      this.SetMouseOverItem( null );
    }

    protected override void OnMouseHover( EventArgs e )
    {
      base.OnMouseHover( e );

      if( m_mouseOverItem != null )
        m_mouseOverItem.InvokeMouseHover();

      this.ResetMouseEventArgs();
    }

    /// <summary>
    /// A press closes the open drop-down unless it is on that drop-down's item or its type keeps
    /// it open, takes the focus, selects the item, and opens or closes the item's own drop-down
    /// when the press is on its drop-down section.
    /// </summary>
    protected override void OnMouseDown( MouseEventArgs e )
    {
      base.OnMouseDown( e );

      SmartItem item = this.HitTestItem( e.Location );
      SmartItem droppedDownItem = m_items.DroppedDownItem;

      if( droppedDownItem != null && droppedDownItem != item && droppedDownItem.CloseDropDownOnMouseDown )
        m_items.DroppedDownItem = null;

      m_focusSetByCode = true;
      try
      {
        if( this.CanFocus && !this.Focused && !this.SubControlHasFocus )
          this.Focus();
      }
      finally
      {
        m_focusSetByCode = false;
      }

      if( item == null )
        return;

      m_downItem = item;
      item.InvokeOnMouseDown( e );

      if( item.CanBeSelected && !item.IsInternal )
        item.Select();

      if( item.IsEnabled && item.HitTest( e.Location ) == SmartItemSection.DropDown )
      {
        if( item.IsDropDownOpen )
          item.CloseDropDown();
        else
          item.OpenDropDown();
      }

      item.Invalidate();
    }

    /// <summary>
    /// Releasing the left button over the pressed item's inside clicks it.
    /// </summary>
    protected override void OnMouseUp( MouseEventArgs e )
    {
      base.OnMouseUp( e );

      SmartItem item = m_downItem;
      if( item == null )
        return;

      m_downItem = null;
      item.InvokeOnMouseUp( e );
      item.Invalidate();

      if( e.Button == MouseButtons.Left && !item.IsInternal && this.HitTestItem( e.Location ) == item &&
        item.HitTest( e.Location ) == SmartItemSection.Inside )
      {
        this.InvokeItemClick( item, ClickSource.Mouse );
      }
    }

    protected override void OnMouseDoubleClick( MouseEventArgs e )
    {
      base.OnMouseDoubleClick( e );

      SmartItem item = this.HitTestItem( e.Location );
      if( item != null && item.IsEnabled && !item.IsInternal )
        item.InvokeOnDoubleClick();
    }

    #endregion

    #region Focus, font, size

    protected override void OnEnter( EventArgs e )
    {
      base.OnEnter( e );

      if( this.SelectedItem != null )
        this.SelectedItem.InvokeEnter();
    }

    protected override void OnLeave( EventArgs e )
    {
      m_whileLeaving = true;
      try
      {
        base.OnLeave( e );

        if( this.SelectedItem != null )
          this.SelectedItem.InvokeLeave();
      }
      finally
      {
        m_whileLeaving = false;
      }
    }

    protected override void OnGotFocus( EventArgs e )
    {
      base.OnGotFocus( e );

      if( this.SelectedItem != null )
        this.SelectedItem.Invalidate();
    }

    protected override void OnLostFocus( EventArgs e )
    {
      base.OnLostFocus( e );

      if( this.SelectedItem != null )
        this.SelectedItem.Invalidate();
    }

    protected override void OnFontChanged( EventArgs e )
    {
      base.OnFontChanged( e );

      for( SmartItem item = this.GetNextItem( null ); item != null; item = this.GetNextItem( item ) )
        item.OnParentFontChanged();

      m_items.Refresh( true );
    }

    protected override void OnEnabledChanged( EventArgs e )
    {
      base.OnEnabledChanged( e );
      m_items.Refresh();
    }

    protected override void OnResize( EventArgs e )
    {
      base.OnResize( e );
      m_items.Layout.Refresh();
    }

    #endregion

    #region Painting

    protected override void OnPaint( PaintEventArgs e )
    {
      base.OnPaint( e );

      m_items.PaintItemsBackground( new SmartPaintEventArgs( this.CreateSmartPaint( e.Graphics ), this.ClientRectangle ) );
      this.PaintCollection( e.Graphics, m_items, e.ClipRectangle );
    }

    private SmartItemPaint CreateSmartPaint( Graphics graphics )
    {
      return new SmartItemPaint( graphics, m_uiStyle, m_opacity, this.InternalShowKeyboardCues );
    }

    /// <summary>
    /// Paints the shown items in order, each clipped to its display rectangle with 0,0 at its
    /// corner; an item's child collection gets its background, then the item, then its children.
    /// The scroll bar comes last.
    /// </summary>
    private void PaintCollection( Graphics graphics, SmartItemCollection items, Rectangle clip )
    {
      foreach( SmartItem item in items )
      {
        Rectangle bounds = item.DisplayRectangle;
        if( bounds.Width <= 0 || bounds.Height <= 0 || !bounds.IntersectsWith( clip ) )
          continue;

        bool showsChildren = !item.HasDropDown && item.Items.Layout != null && item.Items.Count > 0;
        if( showsChildren )
          item.InvokePaintItemsBackground( new SmartPaintEventArgs( this.CreateSmartPaint( graphics ), bounds ) );

        GraphicsState state = graphics.Save();
        graphics.SetClip( bounds, CombineMode.Intersect );
        graphics.TranslateTransform( bounds.X, bounds.Y );

        SmartItemPaintEventArgs args = new SmartItemPaintEventArgs( this.CreateSmartPaint( graphics ), new Rectangle( Point.Empty, bounds.Size ) );
        item.DoPaint( args );

        if( m_smartDesignMode )
          item.InvokeDrawAdornments( args );

        graphics.Restore( state );

        if( showsChildren )
          this.PaintCollection( graphics, item.Items, clip );
      }

      if( items.VerticalScrollBarShown )
      {
        using( SolidBrush brush = new SolidBrush( SystemColors.ScrollBar ) )
        {
          graphics.FillRectangle( brush, items.VerticalScrollBar.Bounds );
        }

        this.PaintCollection( graphics, items.VerticalScrollBar, clip );
      }
    }

    #endregion

    #region Handle and disposal

    /// <summary>
    /// Every root control shares one keyboard hook while it has a handle.
    /// </summary>
    protected override void OnHandleCreated( EventArgs e )
    {
      base.OnHandleCreated( e );

      if( this.RootControl == this )
      {
        if( s_keyboardHook == null )
          s_keyboardHook = new SingletonKeyboardHook();

        s_keyboardHook.Register( this );
      }
    }

    protected override void OnHandleDestroyed( EventArgs e )
    {
      if( s_keyboardHook != null && s_keyboardHook.Unregister( this ) == 0 )
      {
        s_keyboardHook.Unhook();
        s_keyboardHook = null;
      }

      base.OnHandleDestroyed( e );
    }

    protected override void Dispose( bool disposing )
    {
      if( disposing )
      {
        m_items.DroppedDownItem = null;

        if( m_toolTip != null )
          m_toolTip.Dispose();
      }

      base.Dispose( disposing );
    }

    #endregion

    #region Fields

    private static SingletonKeyboardHook s_keyboardHook = null;

    private SmartItemCollection m_items = null;
    private SmartItem m_selectedItem = null;
    private SmartItem m_mouseOverItem = null;
    private SmartItem m_downItem = null;
    private ImageList m_itemsImageList = null;
    private global::Xceed.SmartUI.UIStyle.UIStyle m_uiStyle = global::Xceed.SmartUI.UIStyle.UIStyle.Classic;
    private double m_opacity = 1.0;
    private bool m_showKeyboardCues = false;
    private bool m_smartDesignMode = false;
    private bool m_whileLeaving = false;
    private bool m_focusSetByCode = false;
    private int m_suspendCount = 0;
    private DropDownForm m_dropDownForm = null;
    private MouseHook m_mouseHook = null;
    private ToolTip m_toolTip = null;

    #endregion
  }
}
