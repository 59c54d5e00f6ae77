/*
 * Turns each callback from the menu control into a call on the hosting AxVLMenuPlus wrapper,
 * packing the callback's arguments into a small event object. Where a callback has ref parameters,
 * the multicaster copies the event object's fields back into them after the wrapper's Raise method
 * returns. That copy-back is how a form's handler overrides help text, drawing and item size. The
 * event classes hold the values in public fields, each paired with a handler delegate.
 */
namespace AxvlMenu
{
  using System.Runtime.CompilerServices;
  using System;
  using System.Windows.Forms.Design;
  using System.Drawing.Design;
  using vlMenu;

  public class AxVLMenuPlusEventMulticaster : __VLMenuPlus
  {
    /// <summary>
    /// Every callback forwards to this wrapper and passes it as the sender; it is set only in the
    /// constructor, so a null parent makes the first callback throw NullReferenceException.
    /// </summary>
    AxVLMenuPlus parent;

    public AxVLMenuPlusEventMulticaster(AxVLMenuPlus parent)
    {
      this.parent = parent;
    }

    public virtual void ClearMenuHelp()
    {
      // This callback carries no data, so a fresh empty EventArgs is passed.
      System.EventArgs e = new System.EventArgs();
      parent.RaiseOnClearMenuHelp(parent, e);
    }

    public virtual void ShowMenuHelp(vlMenu.CMenuItem aMenuItem, ref string sHelpMessage)
    {
      __VLMenuPlus_ShowMenuHelpEvent e = new __VLMenuPlus_ShowMenuHelpEvent(aMenuItem, sHelpMessage);
      parent.RaiseOnShowMenuHelp(parent, e);
      // Copying back after the raise lets a handler replace the help text; if no handler assigns
      // e.sHelpMessage, the caller gets its original string back.
      sHelpMessage = e.sHelpMessage;
    }

    public virtual void DrawMenuItemEx(vlMenu.CMenuItem aMenuItem, int menuDC, bool bSelected, int cx, int cy, vlMenu.vlDrawStage eDrawStage, ref bool bDoDefault)
    {
      __VLMenuPlus_DrawMenuItemExEvent e = new __VLMenuPlus_DrawMenuItemExEvent(aMenuItem, menuDC, bSelected, cx, cy, eDrawStage, bDoDefault);
      parent.RaiseOnDrawMenuItemEx(parent, e);
      // For example, the caller passes true, a handler sets e.bDoDefault to false, and the caller
      // then sees false.
      bDoDefault = e.bDoDefault;
    }

    public virtual void DrawMenuItem(vlMenu.CMenuItem aMenuItem, int menuDC, bool bSelected, int cx, int cy, ref bool bUserDrawn)
    {
      __VLMenuPlus_DrawMenuItemEvent e = new __VLMenuPlus_DrawMenuItemEvent(aMenuItem, menuDC, bSelected, cx, cy, bUserDrawn);
      parent.RaiseOnDrawMenuItem(parent, e);
      // The caller only learns that a handler drew the item if the handler set e.bUserDrawn before
      // this copy.
      bUserDrawn = e.bUserDrawn;
    }

    public virtual void SetMenuItemSize(vlMenu.CMenuItem aMenuItem, ref int itemWidth, ref int itemHeight)
    {
      __VLMenuPlus_SetMenuItemSizeEvent e = new __VLMenuPlus_SetMenuItemSizeEvent(aMenuItem, itemWidth, itemHeight);
      parent.RaiseOnSetMenuItemSize(parent, e);
      // Both sizes are copied back: 100 by 20 passed in, with a handler setting itemHeight to 24,
      // returns 100 by 24.
      itemWidth = e.itemWidth;
      itemHeight = e.itemHeight;
    }

    public virtual void SetMenuItemAttributes(vlMenu.CMenuItem aMenuItem)
    {
      // The callback has no ref parameters, so nothing is read back from the event object after
      // the raise.
      __VLMenuPlus_SetMenuItemAttributesEvent e = new __VLMenuPlus_SetMenuItemAttributesEvent(aMenuItem);
      parent.RaiseOnSetMenuItemAttributes(parent, e);
    }
  }

  public delegate void __VLMenuPlus_ShowMenuHelpEventHandler(object sender, __VLMenuPlus_ShowMenuHelpEvent e);

  /// <summary>
  /// The fields are public and writable because the multicaster reads sHelpMessage back after the
  /// handlers run.
  /// </summary>
  public class __VLMenuPlus_ShowMenuHelpEvent
  {
    public vlMenu.CMenuItem aMenuItem;
    public string sHelpMessage;

    public __VLMenuPlus_ShowMenuHelpEvent(vlMenu.CMenuItem aMenuItem, string sHelpMessage)
    {
      this.aMenuItem = aMenuItem;
      this.sHelpMessage = sHelpMessage;
    }
  }

  public delegate void __VLMenuPlus_DrawMenuItemExEventHandler(object sender, __VLMenuPlus_DrawMenuItemExEvent e);

  public class __VLMenuPlus_DrawMenuItemExEvent
  {
    public vlMenu.CMenuItem aMenuItem;
    public int menuDC;
    public bool bSelected;
    public int cx;
    public int cy;
    public vlMenu.vlDrawStage eDrawStage;
    /// <summary>
    /// This field is read back into the callback's ref parameter once the handlers return.
    /// </summary>
    public bool bDoDefault;

    public __VLMenuPlus_DrawMenuItemExEvent(vlMenu.CMenuItem aMenuItem, int menuDC, bool bSelected, int cx, int cy, vlMenu.vlDrawStage eDrawStage, bool bDoDefault)
    {
      this.aMenuItem = aMenuItem;
      this.menuDC = menuDC;
      this.bSelected = bSelected;
      this.cx = cx;
      this.cy = cy;
      this.eDrawStage = eDrawStage;
      this.bDoDefault = bDoDefault;
    }
  }

  public delegate void __VLMenuPlus_DrawMenuItemEventHandler(object sender, __VLMenuPlus_DrawMenuItemEvent e);

  public class __VLMenuPlus_DrawMenuItemEvent
  {
    public vlMenu.CMenuItem aMenuItem;
    public int menuDC;
    public bool bSelected;
    public int cx;
    public int cy;
    public bool bUserDrawn;

    public __VLMenuPlus_DrawMenuItemEvent(vlMenu.CMenuItem aMenuItem, int menuDC, bool bSelected, int cx, int cy, bool bUserDrawn)
    {
      this.aMenuItem = aMenuItem;
      this.menuDC = menuDC;
      this.bSelected = bSelected;
      this.cx = cx;
      this.cy = cy;
      this.bUserDrawn = bUserDrawn;
    }
  }

  public delegate void __VLMenuPlus_SetMenuItemSizeEventHandler(object sender, __VLMenuPlus_SetMenuItemSizeEvent e);

  public class __VLMenuPlus_SetMenuItemSizeEvent
  {
    public vlMenu.CMenuItem aMenuItem;
    /// <summary>
    /// Handlers write new sizes into these two fields, and the multicaster copies them to the
    /// caller.
    /// </summary>
    public int itemWidth;
    public int itemHeight;

    public __VLMenuPlus_SetMenuItemSizeEvent(vlMenu.CMenuItem aMenuItem, int itemWidth, int itemHeight)
    {
      this.aMenuItem = aMenuItem;
      this.itemWidth = itemWidth;
      this.itemHeight = itemHeight;
    }
  }

  public delegate void __VLMenuPlus_SetMenuItemAttributesEventHandler(object sender, __VLMenuPlus_SetMenuItemAttributesEvent e);

  public class __VLMenuPlus_SetMenuItemAttributesEvent
  {
    public vlMenu.CMenuItem aMenuItem;

    public __VLMenuPlus_SetMenuItemAttributesEvent(vlMenu.CMenuItem aMenuItem)
    {
      this.aMenuItem = aMenuItem;
    }
  }
}
