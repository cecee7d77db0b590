/// WP_MsEvents.cs
/// 
/// Supply event structures for WPTextDyn events

using System;
using System.ComponentModel;
using System.Windows.Forms;

namespace WPDynamic
{
  /// <summary>
  /// Event arguments for WPTextDyn's mouse events.
  /// </summary>
  public class wpMouseEventArgs : MouseEventArgs 
  {
    private int fEditor;             // Editor (1 / 2)
    private int fShift;              // Shift button flags

    /// <summary>
    /// Constructor
    /// </summary>
    public wpMouseEventArgs(int Editor, int Shift, MouseButtons button, int clicks, 
                            int x, int y, int delta) : base(button, clicks, x, y, delta)
    {
      fEditor  = Editor;
      fShift   = Shift;
    }
    
    public int Editor 
    {
      get {return fEditor;}
    }

    /// <summary>
    /// Raw modifier bits as passed by the editor, left undecoded here.
    /// </summary>
    [Description("Control keys: bit 1=Shift, Bit 2=Alt, Bit 3= Ctrl")]
    public int Shift 
    {
      get {return fShift;}
    }
  }

  /// <summary>
  /// Event arguments for WPTextDyn's OnEnter, OnLeave and OnClick events.
  /// </summary>
  public class wpEventArgs : EventArgs 
  {
    private int  fEditor;          // Editor (1 / 2)

    /// <summary>
    /// Constructor
    /// </summary>
    public wpEventArgs(int Editor) {
      fEditor = Editor;
    }

    public int Editor 
    {
      get {return fEditor;}
    }
  }
}
