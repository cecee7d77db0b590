/// WP_KPEvents.cs
/// 
/// Supply event structures for WPTextDyn events

using System.ComponentModel;
using System.Windows.Forms;

namespace WPDynamic
{
  /// <summary>
  /// Event arguments for WPTextDyn's OnKeyPress event.
  /// </summary>
  public class   wpKeyPressEventArgs : KeyPressEventArgs
  {
    /// <summary>
    /// Which of the two editors raised the key, 1 or 2.
    /// </summary>
    private int fEditor; // Editor (1 / 2)
 
    /// <summary>
    /// Constructor
    /// </summary>
    public wpKeyPressEventArgs(int Editor, char Key) : base(Key)
    {
      // Handled starts false so the editor keeps the key unless a handler claims it.
      fEditor  = Editor;
      Handled  = false;
    }

    public int Editor 
    {
      get {return fEditor;}
    }
  }

  /// <summary>
  /// Event arguments for WPTextDynamic's OnKeyDown and OnKeyUp events.
  /// </summary>
  public class wpKeyEventArgs : KeyEventArgs 
  {
    private int  fEditor;            // Editor (1 / 2)
    private int  fShift;
    private bool fSuppressKeyPress;

    /// <summary>
    /// Constructor
    /// </summary>
    public wpKeyEventArgs(int Editor, int Shift, Keys Key) : base(Key)
    {
      // Shift holds the raw modifier bits from the editor, decoded by the properties below.
      fEditor  = Editor;
      fShift   = Shift;
      Handled  = false;
    }

    [Description("The current editor number, 1 or 2")]
    public int Editor 
    {
      get {return fEditor;}
    }

    [Description("State of the Shift Key")]
    public override bool Shift
    {
      // Bit value 1 is Shift, 2 is Alt, 4 is Ctrl; for example 5 means Shift and Ctrl are both
      // held.
      get {return ((fShift & 1) != 0);}
    }

    [Description("State of the ALT Key")]
    public override bool Alt
    {
      get {return ((fShift & 2) != 0);}
    }

    [Description("State of the Ctrl Key")]
    public bool Control
    {
      // This hides the base Control, which reads the Keys value instead of these bits.
      get {return ((fShift & 4) != 0);}
    }

    /// <summary>
    /// Read back by the callback, which clears the key code when this or Handled is true.
    /// </summary>
    [Description("Assign true to avoid further processing!")]
    public bool SuppressKeyPress
    {
      get {return(fSuppressKeyPress);}
      set {fSuppressKeyPress = value ;}
    }
  }
}
