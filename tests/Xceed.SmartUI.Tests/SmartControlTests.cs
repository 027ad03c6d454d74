/*
 * Drives a SmartControl through simulated mouse and keyboard input and checks layout, events,
 * selection, keys, ordering, enumeration, scrolling, drop-downs and hosted controls. TestControl
 * exposes the control's protected input handlers and aims every mouse event at the centre of an
 * item's display rectangle. xUnit builds a new SmartControlTests for each test, so every test
 * starts from an empty control on a newly shown form, and m_log collects item and control events
 * in the order they fire; Dispose disposes the form.
 */
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using Xceed.SmartUI;
using Xceed.SmartUI.Attributes;
using Xceed.SmartUI.Forms;
using Xceed.SmartUI.VirtualControls;
using Xunit;

namespace Xceed.SmartUI.Tests
{
  // The shortest item a caller writes: it measures and draws its text.
  public class TextItem : SmartItem
  {
    public TextItem( string text ) : base( text ) { }

    protected override Size CalculateSize( Graphics graphics, Font font, StringFormat format )
    {
      Size size = Size.Ceiling( graphics.MeasureString( this.Text, font, PointF.Empty, format ) );
      // Pads 2 pixels on each side; the tests read sizes from IdealSize rather than relying on
      // these numbers.
      return new Size( size.Width + 4, size.Height + 4 );
    }

    protected override void PaintForeground( SmartItemPaintEventArgs e )
    {
      e.SmartPaint.DrawText( this.Text, this.Font, this.ForeColor, e.Bounds, this.UseMnemonic );
    }
  }

  [DropDown( typeof( DropDownForm ) )]
  public class DropItem : TextItem
  {
    public DropItem( string text ) : base( text ) { }
  }

  public class BoxVirtualControl : VirtualControl
  {
    /// <summary>
    /// The hosted control is a TextBox, and nothing is painted in its place.
    /// </summary>
    protected override Control CreateControl() { return new TextBox(); }
    protected override void PaintControl( SmartItemPaint smartItemPaint ) { }
  }

  public class BoxItem : TextItem
  {
    public BoxItem() : base( "box" ) { }
    protected override VirtualControl CreateVirtualControl() { return new BoxVirtualControl(); }

    protected override void OnBoundsChanged( EventArgs e )
    {
      base.OnBoundsChanged( e );
      // Places the hosted control 2 right and 1 down from the item's origin, the offset the
      // virtual control test checks.
      this.SetVirtualControlBounds( new Rectangle( 2, 1, 40, 10 ) );
    }
  }

  public class TestControl : SmartControl
  {
    public void Move( SmartItem item ) { this.OnMouseMove( Args( item ) ); }
    public void Leave() { this.OnMouseLeave( EventArgs.Empty ); }
    /// <summary>
    /// A press and release at the same point make one click.
    /// </summary>
    public void Click( SmartItem item ) { this.OnMouseDown( Args( item ) ); this.OnMouseUp( Args( item ) ); }
    public void Key( Keys key ) { this.OnKeyDown( new KeyEventArgs( key ) ); }
    public bool Mnemonic( char letter ) { return this.ProcessMnemonic( letter ); }

    static MouseEventArgs Args( SmartItem item )
    {
      Rectangle r = item.DisplayRectangle;
      // An item at (0, 20) sized 60 by 18 is hit at (30, 29).
      return new MouseEventArgs( MouseButtons.Left, 1, r.X + r.Width / 2, r.Y + r.Height / 2, 0 );
    }
  }

  public class SmartControlTests : IDisposable
  {
    Form m_form = new Form();
    TestControl m_control = new TestControl();
    List<string> m_log = new List<string>();

    public SmartControlTests()
    {
      m_control.Bounds = new Rectangle( 0, 0, 200, 300 );
      m_form.Controls.Add( m_control );
      m_control.ItemClick += delegate( object sender, SmartItemClickEventArgs e ) { m_log.Add( "item-click " + e.Item.Text + " " + e.ClickSource ); };
      m_form.Show();
    }

    public void Dispose()
    {
      m_form.Dispose();
    }

    /// <summary>
    /// Subscribes after adding so the log holds only events; the cast throws for an item that is
    /// not a TextItem.
    /// </summary>
    TextItem Add( SmartItemCollection items, SmartItem item )
    {
      items.Add( item );
      item.Click += delegate( object sender, SmartItemClickEventArgs e ) { m_log.Add( "click " + item.Text ); };
      // HasMouseOver is read inside the handler, so the log shows whether it was updated before
      // the event fired.
      item.MouseEnter += delegate { m_log.Add( "enter " + item.Text + " " + item.HasMouseOver ); };
      item.MouseLeave += delegate { m_log.Add( "leave " + item.Text + " " + item.HasMouseOver ); };
      return (TextItem)item;
    }

    TextItem Add( string text )
    {
      return Add( m_control.Items, new TextItem( text ) );
    }

    [Fact]
    public void LayoutStacksVisibleItemsAtTheirIdealSize()
    {
      TextItem a = Add( "Alpha" ), b = Add( "Beta" ), c = Add( "Gamma" );

      Assert.Equal( new Rectangle( Point.Empty, a.IdealSize ), a.Bounds );
      // Items stack downward with no gap, each at its ideal size.
      Assert.Equal( new Rectangle( new Point( 0, a.IdealSize.Height ), b.IdealSize ), b.Bounds );

      b.Visible = false;
      // A hidden item takes no space: Gamma moves up to Alpha's bottom and Beta's display
      // rectangle is empty.
      Assert.Equal( a.IdealSize.Height, c.Bounds.Y );
      Assert.Equal( Rectangle.Empty, b.DisplayRectangle );
    }

    [Fact]
    public void ClickRaisesItemAndControlEventsButNotForADisabledItem()
    {
      TextItem a = Add( "Alpha" ), b = Add( "Beta" );
      b.Enabled = false;

      m_control.Click( a );
      m_control.Click( b );

      // The disabled item logs nothing, and the item's Click comes before the control's ItemClick.
      Assert.Equal( new[] { "click Alpha", "item-click Alpha Mouse" }, m_log );
      Assert.True( a.Selected );
    }

    [Fact]
    public void HoverEntersAndLeavesWithHasMouseOverAlreadyUpdated()
    {
      TextItem a = Add( "Alpha" ), b = Add( "Beta" );

      m_control.Move( a );
      // A second move over the same item raises nothing; moving to Beta leaves Alpha before
      // entering Beta.
      m_control.Move( a );
      m_control.Move( b );
      m_control.Leave();

      Assert.Equal( new[] { "enter Alpha True", "leave Alpha False", "enter Beta True", "leave Beta False" }, m_log );
      Assert.Null( m_control.GetMouseOverSmartItem() );
    }

    [Fact]
    public void ArrowsMoveTheSelectionOverSelectableItemsAndEnterClicks()
    {
      TextItem a = Add( "Alpha" ), b = Add( "Beta" ), c = Add( "Gamma" );
      b.Enabled = false;
      a.SelectedChanged += delegate { m_log.Add( "selected Alpha " + a.Selected ); };

      // With nothing selected Down picks the first item, the next Down skips disabled Beta, at the
      // last item Down stays put, and Enter clicks the selection with source Keyboard.
      m_control.Key( Keys.Down );
      Assert.Same( a, m_control.SelectedItem );
      m_control.Key( Keys.Down );
      Assert.Same( c, m_control.SelectedItem );
      m_control.Key( Keys.Down );
      Assert.Same( c, m_control.SelectedItem );
      m_control.Key( Keys.Enter );

      Assert.Equal( new[] { "selected Alpha True", "selected Alpha False", "click Gamma", "item-click Gamma Keyboard" }, m_log );
    }

    [Fact]
    public void MnemonicSelectsAndClicksButAnEscapedAmpersandIsNone()
    {
      TextItem save = Add( "&Save" );
      Add( "A&&B" );
      Add( "Save && Exit" );

      // Lower case matches, but the doubled ampersand in A&&B is a literal, so b is no mnemonic;
      // &&&X reads as a literal ampersand followed by mnemonic X.
      Assert.False( m_control.Mnemonic( 'b' ) );
      Assert.True( m_control.Mnemonic( 's' ) );

      Assert.Equal( new[] { "click &Save", "item-click &Save Mnemonic" }, m_log );
      Assert.True( save.Selected );
      Assert.Equal( "", m_control.Items[ 2 ].GetMnemonics() );
      Assert.Equal( "X", new TextItem( "&&&X" ).GetMnemonics() );
    }

    [Fact]
    public void DuplicateKeysAreRefused()
    {
      TextItem a = Add( "Alpha" );
      a.Key = "k";
      TextItem b = new TextItem( "Beta" ) { Key = "k" };

      // A refused add leaves both the collection and the item untouched.
      Assert.Throws<ArgumentException>( () => m_control.Items.Add( b ) );
      Assert.Equal( 1, m_control.Items.Count );
      Assert.Null( b.ContainingCollection );

      TextItem c = Add( "Gamma" );
      // Setting a key already taken by a sibling throws too; once Alpha is removed the key is free
      // and Contains finds it by key.
      Assert.Throws<ArgumentException>( () => c.Key = "k" );
      m_control.Items.Remove( a );
      c.Key = "k";
      Assert.True( m_control.Items.Contains( "k" ) );
    }

    [Fact]
    public void IndexMovesTheItemAndIndexCountGoesLast()
    {
      TextItem a = Add( "Alpha" ), b = Add( "Beta" ), c = Add( "Gamma" );

      // Setting Index moves the item and lays the items out again, so Gamma is at the top.
      c.Index = 0;
      Assert.Equal( new SmartItem[] { c, a, b }, m_control.Items.InternalSmartItems.ToArray() );
      Assert.Equal( 0, c.Bounds.Y );

      // Index equal to the count moves the item to the end, where it reads back as 2.
      c.Index = 3;
      Assert.Equal( new SmartItem[] { a, b, c }, m_control.Items.InternalSmartItems.ToArray() );
      Assert.Equal( 2, c.Index );
    }

    [Fact]
    public void SortedCollectionOrdersByTextAndRefusesIndex()
    {
      TextItem c = Add( "c" ), a = Add( "a" );
      // Sorting reorders the existing items; later adds go straight to their place by text.
      m_control.Items.Sorted = true;
      TextItem b = Add( "b" );

      Assert.Equal( new SmartItem[] { a, b, c }, m_control.Items.InternalSmartItems.ToArray() );
      // Changing text re-sorts, and Index can no longer be set.
      a.Text = "d";
      Assert.Equal( new SmartItem[] { b, c, a }, m_control.Items.InternalSmartItems.ToArray() );
      Assert.Equal( 2, a.Index );
      Assert.Throws<InvalidOperationException>( () => a.Index = 0 );
    }

    [Fact]
    public void ItemListsEnumerateVisibleItemsAndOnlyTheirOwnSubtree()
    {
      TextItem a = Add( "A" ), b = Add( "B" );
      TextItem a1 = Add( a.Items, new TextItem( "A1" ) );
      Add( a1.Items, new TextItem( "A1a" ) );
      b.Visible = false;

      // Only Alpha: Beta is hidden and Alpha's children are not listed.
      Assert.Equal( new object[] { a }, ToList( m_control.Items, SmartItemList.EnumeratorType.VisibleSmartItems ) );
      // Starting from Alpha's collection gives A1 and A1a; from the control's it gives A, hidden
      // B, A1 and A1a.
      Assert.Equal( 2, ToList( a.Items, SmartItemList.EnumeratorType.SmartItemsFromTypeWithChildItems ).Count );
      Assert.Equal( 4, ToList( m_control.Items, SmartItemList.EnumeratorType.SmartItemsFromTypeWithChildItems ).Count );
      // Without inheritance only items of exactly the asked type count, and TextItem derives from SmartItem.
      Assert.Empty( ToList( m_control.Items, SmartItemList.EnumeratorType.SmartItemsFromTypeWithChildItems, false ) );
    }

    static List<object> ToList( SmartItemCollection items, SmartItemList.EnumeratorType type, bool inherit = true )
    {
      SmartItemList list = new SmartItemList( items, type ) { Type = typeof( SmartItem ), Inherit = inherit };
      List<object> result = new List<object>();
      foreach( object item in list )
        result.Add( item );
      // The list's Count must match what enumerating it yields.
      Assert.Equal( result.Count, list.Count );
      return result;
    }

    [Fact]
    public void EnsureVisibleScrollsTheItemIntoView()
    {
      m_control.Height = 100;
      TextItem first = Add( "0" ), last = null;
      for( int i = 1; i < 20; i++ )
        last = Add( i.ToString() );

      // Twenty items overflow the 100-pixel height, so the vertical scroll bar appears.
      Assert.True( m_control.Items.VerticalScrollBarShown );
      last.EnsureVisible();
      Assert.True( m_control.Items.OffsetScrollBars.Y > 0 );
      // Scrolling down stops when the last item's bottom meets the client bottom; EnsureVisible on
      // the first then scrolls back to zero.
      Assert.Equal( m_control.ClientSize.Height, last.DisplayRectangle.Bottom );

      first.EnsureVisible();
      Assert.Equal( Point.Empty, m_control.Items.OffsetScrollBars );
      Assert.Equal( 0, first.DisplayRectangle.Top );
    }

    [Fact]
    public void DropDownOpensTakesKeysAndCloses()
    {
      DropItem file = (DropItem)Add( m_control.Items, new DropItem( "File" ) );
      TextItem other = Add( "Other" );
      TextItem open = Add( file.Items, new TextItem( "Open" ) );
      file.OpeningDropDown += delegate { m_log.Add( "opening" ); };
      file.DropDownClosed += delegate { m_log.Add( "closed" ); };
      Assert.False( open.IsVisible );

      // Clicking opens a DropDownForm whose control now parents Open.
      m_control.Click( file );
      Assert.True( open.IsVisible );
      Form dropDown = open.ParentSmartControl.FindForm();
      Assert.IsType<DropDownForm>( dropDown );
      Assert.True( dropDown.Visible );

      // Keys go to the main control, which moves the selection inside the drop-down because the
      // sub-control shares its root's selection.
      m_control.Key( Keys.Down );
      Assert.Same( open, m_control.SelectedItem );
      m_control.Key( Keys.Enter );
      m_control.Key( Keys.Escape );
      // After Enter and Escape the form is disposed and Open returns to the main control.
      Assert.True( dropDown.IsDisposed );
      Assert.Same( m_control, open.ParentSmartControl );

      m_control.Click( file );
      // Clicking another item closes the open drop-down before that click is logged.
      m_control.Click( other );
      Assert.False( open.IsVisible );
      Assert.Equal( new[] { "opening", "click Open", "item-click Open Keyboard", "closed", "opening", "closed", "click Other", "item-click Other Mouse" }, m_log );
    }

    [Fact]
    public void VirtualControlIsShownOnHoverAndFollowsTheScroll()
    {
      m_control.Height = 60;
      for( int i = 0; i < 10; i++ )
        Add( i.ToString() );
      BoxItem box = (BoxItem)Add( m_control.Items, new BoxItem() );
      // Box is the eleventh item in a 60-pixel control, so it is scrolled into view first.
      box.EnsureVisible();

      m_control.Move( box );
      // Hovering Box adds its TextBox as the control's only child, at the display position plus
      // the (2, 1) offset.
      Control textBox = Assert.Single( m_control.Controls.Cast<Control>() );
      Assert.Equal( new Point( box.DisplayRectangle.X + 2, box.DisplayRectangle.Y + 1 ), textBox.Location );

      // Scrolling back moves the TextBox along with its item.
      m_control.Items.OffsetScrollBars = Point.Empty;
      Assert.Equal( box.Bounds.Y + 1, textBox.Top );

      m_control.Move( m_control.Items[ 0 ] );
      // Hovering another item removes it.
      Assert.Empty( m_control.Controls );
    }

    [Fact]
    public void FitToLayoutOfAChildOfAnItemWithoutLayoutDoesNotThrow()
    {
      TextItem child = Add( Add( "Parent" ).Items, new TextItem( "Child" ) );

      // Parent has no layout of its own for its children, yet both flags set and read back true.
      child.FitHeightToLayout = true;
      child.FitWidthToLayout = true;

      Assert.True( child.FitHeightToLayout && child.FitWidthToLayout );
    }
  }
}
