/*
 * Hides a fixed list of inherited properties and events from the Windows Forms designer for the
 * text control. The ControlDesigner post-filter overrides remove each listed name from the
 * dictionaries they receive, and only then call the base implementation. As a result, the property
 * grid and event list never offer these members, while code can still use them on the control
 * itself. A listed name that the control does not expose is skipped, because each removal is
 * guarded by a Contains check.
 */
using System;
using System.Collections;
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Design;
using System.Windows.Forms;
using System.Windows.Forms.Design;
using WPDynamic;

namespace WPDynamic
{
  /// <summary>
  /// Designer for the wptextdynamic control.
  /// </summary>
  public class wptextdynamicDesigner : ControlDesigner
  {
    #region Class Fields

    // properties not to be shown within the designer
    private static readonly string[] _unneededProperties = 
    {
                                                  "Font",
                                                  "ForeColor",
                                                  "CausesValidation",
                                                  "Dock",
                                                  "ImeMode",
                                                  "TabStop",
                                                  "AccessibleDescription",
                                                  "AccessibleName",
                                                  "AccessibleRole",
                                                  "Enable",
                                                  "Locked",
                                                  "AutoScroll",
                                                  "AutoScrollMargin",
                                                  "AutoScrollMinSize",
                                                  "DockPadding",
                                                  "ContextMenu",
                                                  "RightToLeft",
                                                  "BackgroundImage"
                                                };

    // events not to be shown within the designer
    private static readonly string[] _unneededEvents = 
    {                                        
                                                "Paint",
                                                "Validated",
                                                "Validating",
                                                "ChangeUICues",
                                                "MovesHover",
                                                "MouseEnter",
                                                "MouseLeave",
                                                "BackColorChanged",
                                                "BackgroundImageChanged",
                                                "ContextMenuChanged",
                                                "CursorChanged",
                                                "FontChanged",
                                                "ForeColorChanged",
                                                "ImeModeChanged",
                                                "HelpRequested",
                                                "StyleChanged",
                                                "RightToLeftChanged",
                                              };

    #endregion

    #region ControlDesigner Overrides

    // adjust properties and event during post filtering (so they cannot be set from the designer)

    protected override void PostFilterProperties( IDictionary properties )
    {
       string strPropertyName;

       // Names are matched exactly as stored in the array. A name such as "Enable" removes only an
       // entry with that exact key, so any spelling that differs from a real member has no effect.
       for( int i = 0; i < _unneededProperties.Length; i++ )
       {
         strPropertyName = _unneededProperties[i];
         // The Contains guard makes a missing name a no-op, so the same list works even when the
         // control lacks some of these members.
         if( properties.Contains( strPropertyName ) )
            properties.Remove( strPropertyName );
      }

      // call the base class
      base.PostFilterProperties( properties );
    }

    /// <summary>
    /// Same pattern as the property filter: each listed event name present in the dictionary is
    /// removed, then the base designer finishes filtering.
    /// </summary>
    protected override void PostFilterEvents( IDictionary events )
    {
      string strEventName;

      for( int i = 0; i < _unneededEvents.Length; i++ )
      {
        strEventName = _unneededEvents[i];
        // The removal happens before the base call, so the base implementation sees the reduced
        // event set.
        if( events.Contains( strEventName ) )
          events.Remove( strEventName );
      }

      // call the base class
      base.PostFilterEvents( events );
    }

    #endregion
  }
}
