/// WPDEvents.cs
/// 
/// Supply event structures for WPDLLIntEvents events and
/// implement the WPDLLIntEvents interface

using System;
using System.IO;
using System.Windows.Forms;
using WPDynamic;
using System.Runtime.InteropServices;

namespace WPDynamic
{
  /// <summary>
  /// Implements IWPDLLIntEvents by forwarding each callback to the owning WPDLLInt. Keyboard,
  /// mouse, enter, leave, text-change and click callbacks first store the editor number in
  /// EventEditor and then call the wrapper's _On... raisers with wp*EventArgs objects. The other
  /// callbacks invoke the matching e... delegate field only when one is assigned, and pass the
  /// editor number to the handler directly. Every callback that receives a COM interface argument
  /// calls Marshal.ReleaseComObject on it after the handler returns, so handlers must finish with
  /// those objects during the call and must not keep them.
  /// </summary>
  public class Events : IWPDLLIntEvents
  {
    /// <summary>
    /// Wrapper whose events are raised; it is assigned once in the constructor and read by every
    /// callback, so it must not be null.
    /// </summary>
    protected WPDLLInt ThisWPDLLInt;
    protected MemoryStream myStream;
    
    public Events(WPDLLInt aWPDLLInt)
    {
      ThisWPDLLInt = aWPDLLInt;
    }
    
    
    /// <summary>
    /// Key arrives as a single byte and is widened to char. It is passed by ref, so setting Handled
    /// makes this method write 0 back to the DLL. For example, 'a' (97) with Handled set to true
    /// returns Key = 0.
    /// </summary>
    public void OnKeyPress([In] int Editor, [In, Out] ref byte Key)
    {
      ThisWPDLLInt.EventEditor = Editor;
    
      KeyPressEventArgs e = new wpKeyPressEventArgs(Editor, (char)Key);
      ThisWPDLLInt._OnKeyPress(e);
      if (e.Handled) Key = 0;
    }

    /// <summary>
    /// Shift is a bit set that wpKeyEventArgs decodes as 1 = Shift, 2 = Alt and 4 = Ctrl, so a
    /// value of 5 reports both Shift and Ctrl. Either Handled or SuppressKeyPress makes the DLL
    /// receive Key = 0.
    /// </summary>
    public void OnKeyDown([In] int Editor, [In] ref short Key, [In] int Shift)
    {
      ThisWPDLLInt.EventEditor = Editor;
    
      KeyEventArgs e = new wpKeyEventArgs(Editor, Shift, (Keys)Key);
      ThisWPDLLInt._OnKeyDown(e);
      // The cast always succeeds because e was created as a wpKeyEventArgs just above.
      if (e.Handled || ((wpKeyEventArgs)(e)).SuppressKeyPress) Key = 0;
    }
    
    
    /// <summary>
    /// Uses the same flag decoding and the same key-zeroing rule as OnKeyDown.
    /// </summary>
    public void OnKeyUp([In] int Editor, [In] ref short Key, [In] int Shift)
    {
      ThisWPDLLInt.EventEditor = Editor;
    
      KeyEventArgs e = new wpKeyEventArgs(Editor, Shift, (Keys)Key);
      ThisWPDLLInt._OnKeyUp(e);
      if (e.Handled || ((wpKeyEventArgs)(e)).SuppressKeyPress) Key = 0;
    }

    
    public void OnEnterEditor([In] int Editor)
    {
      ThisWPDLLInt.EventEditor = Editor;
    
      EventArgs e = new wpEventArgs(Editor);
      // ActiveEditor is updated before Enter is raised, so Enter handlers already see the new
      // editor as active.
      ThisWPDLLInt.ActiveEditor = Editor;
      ThisWPDLLInt._OnEnter(e);
    }

    
    /// <summary>
    /// Unlike OnEnterEditor, this leaves ActiveEditor unchanged.
    /// </summary>
    public void OnLeaveEditor([In] int Editor)
    {
      ThisWPDLLInt.EventEditor = Editor;
    
      EventArgs e = new wpEventArgs(Editor);
      ThisWPDLLInt._OnLeave(e);
    }

    
    public void OnChangeText([In] int Editor)
    {
      ThisWPDLLInt.EventEditor = Editor;
    
      EventArgs e = new wpEventArgs(Editor);
      ThisWPDLLInt._OnTextChanged(e);
    }

    
    public void OnInitControl()
    {
      // Not used
    }

 
    /// <summary>
    /// A move reports no button, zero clicks and zero wheel delta; only position, editor and Shift
    /// flags carry information.
    /// </summary>
    public void OnMouseMove([In] int Editor, [In] int Shift, [In] int X, [In] int Y)
    {
      ThisWPDLLInt.EventEditor = Editor;
    
      MouseEventArgs e = new wpMouseEventArgs(Editor, Shift, MouseButtons.None, 0, X, Y, 0);
      ThisWPDLLInt._OnMouseMove(e);
    }

    
    public void OnMouseDown([In] int Editor, [In] int Button, [In] int Shift, [In] int X, [In] int Y)
    {
      ThisWPDLLInt.EventEditor = Editor;
    
      MouseButtons Button1;
      // Button 1 maps to Right and 2 to Middle; every other value, including 0, maps to Left. The
      // click count is fixed at 1.
      if (Button == 1) Button1 = MouseButtons.Right;
      else
      if (Button == 2) Button1 = MouseButtons.Middle;
      else
      Button1 = MouseButtons.Left;
      
      MouseEventArgs e = new wpMouseEventArgs(Editor, Shift, Button1, 1, X, Y, 0); 
      ThisWPDLLInt._OnMouseDown(e);
    }

    
    public void OnMouseUp([In] int Editor, [In] int Button, [In] int Shift, [In] int X, [In] int Y)
    {
      ThisWPDLLInt.EventEditor = Editor;
    
      MouseButtons Button1;
      // Uses the same button mapping as OnMouseDown, so a value of 2 raises MouseUp with the
      // Middle button.
      if (Button == 1) Button1 = MouseButtons.Right;
      else
      if (Button == 2) Button1 = MouseButtons.Middle;
      else
      Button1 = MouseButtons.Left;
      MouseEventArgs e = new wpMouseEventArgs(Editor, Shift, Button1, 1, X, Y, 0); 
      ThisWPDLLInt._OnMouseUp(e);
    }


    public void OnLoadText([In] int Editor, [In, MarshalAs(UnmanagedType.BStr)] string filename)
    {
      // From this callback on, EventEditor is not updated, so it may still hold the editor of an
      // earlier keyboard or mouse event.
      if(ThisWPDLLInt.eOnLoadText != null)
      {
        ThisWPDLLInt.eOnLoadText(ThisWPDLLInt, Editor, filename);
      }
    }


    public void OnLoadDLL()
    {
      // not used (use windows.forms.Load event instead)
    }


    public void OnFieldGetText([In] int Editor, [In, MarshalAs(UnmanagedType.BStr)] string FieldName,
        [In, MarshalAs(UnmanagedType.Interface)] IWPFieldContents Contents)
    {
      if(ThisWPDLLInt.eOnFieldGetText != null)
      {
        ThisWPDLLInt.eOnFieldGetText(ThisWPDLLInt, Editor, FieldName, Contents);
      }
      // Contents is released once the handler returns, so any field text must be supplied to it
      // inside the handler.
      Marshal.ReleaseComObject(Contents);
    }


    public void OnReportState([In, MarshalAs(UnmanagedType.BStr)] string Name, [In] int State,
        [In, MarshalAs(UnmanagedType.Interface)] IWPReportBand Band, [In, Out] ref bool Abort)
    {
      if(ThisWPDLLInt.eOnReportState != null)
      {
        ThisWPDLLInt.eOnReportState(ThisWPDLLInt, Name, State, Band, ref Abort);
      }
      else Abort = false;
      // Band is released even when no handler ran.
      Marshal.ReleaseComObject(Band);
    }


    public void OnButtonClick([In] int Editor, [In, MarshalAs(UnmanagedType.Interface)] IWPDllButton Def)
    {
      if(ThisWPDLLInt.eOnButtonClick != null)
      {
        ThisWPDLLInt.eOnButtonClick(ThisWPDLLInt, Editor, Def);
      }
      Marshal.ReleaseComObject(Def);
    }


    public void OnError([In] int Group, [In] int Nr, [In, MarshalAs(UnmanagedType.BStr)] string Msg)
    {
      // Group, number and message pass through unchanged; no COM object is involved, so nothing is
      // released.
      if(ThisWPDLLInt.eOnError != null)
      {
        ThisWPDLLInt.eOnError(ThisWPDLLInt, Group, Nr, Msg);
      }
    }


    public void OnFieldEnter([In] int Editor, [In, MarshalAs(UnmanagedType.BStr)] string FieldName,
      [In, MarshalAs(UnmanagedType.Interface)] IWPTextObj Field)
    {
      if(ThisWPDLLInt.eOnFieldEnter != null)
      {
        ThisWPDLLInt.eOnFieldEnter(ThisWPDLLInt, Editor, FieldName, Field);
      }
      Marshal.ReleaseComObject(Field);
    }


    public void OnFieldLeave([In] int Editor, [In, MarshalAs(UnmanagedType.BStr)] string FieldName,
      [In, MarshalAs(UnmanagedType.Interface)] IWPTextObj Field, [In, Out] ref bool Abort)
    {
      if(ThisWPDLLInt.eOnFieldLeave != null)
      {
        ThisWPDLLInt.eOnFieldLeave(ThisWPDLLInt, Editor, FieldName, Field, ref Abort);
      }
      else Abort = false;
      Marshal.ReleaseComObject(Field);
    }


    public void OnTextObjectGetText([In] int Editor, [In] int CurrPage, IWPTextObj Obj)
    {
      if(ThisWPDLLInt.eOnTextObjectGetText != null)
      {
        ThisWPDLLInt.eOnTextObjectGetText(ThisWPDLLInt, Editor, CurrPage, Obj);
      }
      Marshal.ReleaseComObject(Obj);
    }


    public void OnHyperlink([In] int Editor, [In, MarshalAs(UnmanagedType.BStr)] string URL,
      [In, MarshalAs(UnmanagedType.Interface)] IWPTextObj TextObj)
    {
      if(ThisWPDLLInt.eOnHyperlink != null)
      {
        ThisWPDLLInt.eOnHyperlink(ThisWPDLLInt, Editor, URL, TextObj);
      }
      Marshal.ReleaseComObject(TextObj);
    }


    public void OnChangePosition([In] int Editor)
    {
      if(ThisWPDLLInt.eOnChangePosition != null)
      {
        ThisWPDLLInt.eOnChangePosition(ThisWPDLLInt, Editor);
      }
    }


    public void OnChangeSelection([In] int Editor)
    {
      if(ThisWPDLLInt.eOnChangeSelection != null)
      {
        ThisWPDLLInt.eOnChangeSelection(ThisWPDLLInt, Editor);
      }
    }


    public void OnUndoChange([In] int Editor, [In] int Flags)
    {
      if(ThisWPDLLInt.eOnUndoChange != null)
      {
        ThisWPDLLInt.eOnUndoChange(ThisWPDLLInt, Editor, Flags);
      }
    }


    public void OnNotify([In] int Editor, [In] int MsgID)
    {
      bool DefaultAction;

      // Message IDs 25 and 26 go to the drag query instead of eOnNotify. When eOnQueryDrag is
      // unassigned, these two IDs raise nothing at all.
      if ((MsgID == 25) || (MsgID == 26) )
      {
        if (ThisWPDLLInt.eOnQueryDrag != null)
        {
          // The default answer is true for 25 and false for 26. The handler may flip it, and the
          // final answer goes back through Command(45, 1 or 0, 0). For example, MsgID 26 with the
          // value left unchanged sends Command(45, 0, 0).
          DefaultAction = (MsgID == 25);
          // This Events instance, not the wrapper, is passed as the sender here.
          ThisWPDLLInt.eOnQueryDrag(this, ref DefaultAction);
          if (DefaultAction) ThisWPDLLInt.Command(45, 1, 0);
          else               ThisWPDLLInt.Command(45, 0, 0);
        }
      }
      else
      {
        if(ThisWPDLLInt.eOnNotify != null)
        {
          ThisWPDLLInt.eOnNotify(ThisWPDLLInt, Editor, MsgID);
        }
      }
    }


    public void OnClear([In] int Editor)
    {
      if (ThisWPDLLInt.eOnClear != null)
      {
        ThisWPDLLInt.eOnClear(ThisWPDLLInt, Editor);
      }
    }


    public void OnBeforeOverwriteFile([In] int Editor, [In] string filename, [In] bool OnlySelection, [In, Out] ref Boolean Abort)
    {
      // Unlike OnReportState, Abort keeps the DLL's incoming value when no handler is assigned.
      if (ThisWPDLLInt.eOnBeforeOverwriteFile != null)
      {
        ThisWPDLLInt.eOnBeforeOverwriteFile(ThisWPDLLInt, Editor, filename, OnlySelection, ref Abort);
      }
    }


    public void OnClickCreateHeaderFooter([In] int Editor, [In] int Kind, [In, Out] ref int Range)
    {
      if (ThisWPDLLInt.eOnClickCreateHeaderFooter != null)
      {
        // Range is passed by ref, so the handler's value goes back to the DLL.
        ThisWPDLLInt.eOnClickCreateHeaderFooter(ThisWPDLLInt, Editor, Kind, ref Range);
      }
    }


    public void OnChangeViewMode ([In] int Editor, [In] int AutoZoom, [In] int Zooming)
    {
      if (ThisWPDLLInt.eOnChangeViewMode != null)
      {
        ThisWPDLLInt.eOnChangeViewMode(ThisWPDLLInt, Editor, AutoZoom, Zooming);
      }
    }

    
    public void OnClickPage           ([In] int Editor, [In] int PageNr)
    {
      if (ThisWPDLLInt.eOnClickPage != null)
      {
        ThisWPDLLInt.eOnClickPage(ThisWPDLLInt, Editor, PageNr);
      }
    }
    

    public void OnTextObjectMouse     ([In] int Editor, [In] int State, 
                                       [In] IWPTextObj TextObj, [In, Out] ref Boolean Ignore)
    {
      if (ThisWPDLLInt.eOnTextObjectMouse != null)
      {
        // Ignore is a ref flag returned to the DLL; TextObj is released afterwards in every case.
        ThisWPDLLInt.eOnTextObjectMouse(ThisWPDLLInt, Editor, State, TextObj, ref Ignore);
      }
      Marshal.ReleaseComObject(TextObj);
    }


    public void OnInitializePar([In] int Editor, [In] IWPParInterface Paragraph)
    {
      if (ThisWPDLLInt.eOnInitializePar != null)
      {
        ThisWPDLLInt.eOnInitializePar(ThisWPDLLInt, Editor, Paragraph);
      }
      Marshal.ReleaseComObject(Paragraph);
    }


    public void OnLoadExtString([In] int Editor, [In] string LoadPath, [In] string URL,
                               [In] object  DataStream, [In, Out] ref Boolean Ok)
    {
      if (ThisWPDLLInt.eOnLoadExtString != null)
      {
        ThisWPDLLInt.eOnLoadExtString(ThisWPDLLInt, Editor, LoadPath, URL, DataStream, ref Ok);
      }
      // DataStream is typed as object, yet it is released as a COM object after the handler, so
      // its contents must be read during the call.
      Marshal.ReleaseComObject(DataStream);
    }


    public void OnLoadExtImage([In] int Editor, [In] string LoadPath, [In] string URL,
                              [In] IWPTextObj TextObj, [In, Out] ref Boolean Ok)
    {
      if (ThisWPDLLInt.eOnLoadExtImage != null)
      {
        ThisWPDLLInt.eOnLoadExtImage(ThisWPDLLInt, Editor, LoadPath, URL, TextObj, ref Ok);
      }
      Marshal.ReleaseComObject(TextObj);
    }

    
    public void OnBeforeSaveImage     ([In] int Editor, [In] IWPTextWriter Writer, [In] IWPTextObj TextObject,
                                       [In, Out] ref Boolean DontSave)
    {
      if (ThisWPDLLInt.eOnBeforeSaveImage != null)
      {
        ThisWPDLLInt.eOnBeforeSaveImage(ThisWPDLLInt, Editor, Writer, TextObject, ref DontSave);
      }
      // Both the writer and the image object are released, in that order, whether or not a handler
      // ran.
      Marshal.ReleaseComObject(Writer);
      Marshal.ReleaseComObject(TextObject);
    }


    public void OnCompleteWord([In] int Editor, [In, Out] ref byte LastChar)
    {
      if (ThisWPDLLInt.eOnCompleteWord != null)
      {
        // LastChar is a single byte passed by ref, so the handler can change the character the DLL
        // receives.
        ThisWPDLLInt.eOnCompleteWord(ThisWPDLLInt, Editor, ref LastChar);
      }
    }


    public void OnPaintWatermark([In] int Editor, [In] int Mode, [In] UInt32 DC,
                                [In] int X, [In] int Y, [In] int X1, [In] int Y1, 
                                [In] int Xres, [In] int Yres)
    {
      System.Drawing.Graphics GDest;
      if (ThisWPDLLInt.eOnPaintWatermark != null)
      {
        // The Graphics object is built only when a handler exists. It wraps the DLL's device
        // context with Pixel page units, so X, Y, X1 and Y1 are device pixels. Any exception from
        // creating it or from the handler is caught and discarded, so painting failures never
        // reach the DLL.
        try
        {
          GDest = System.Drawing.Graphics.FromHdc(new IntPtr(DC));
          GDest.PageUnit = System.Drawing.GraphicsUnit.Pixel;
          ThisWPDLLInt.eOnPaintWatermark(ThisWPDLLInt, Editor, Mode, GDest, X, Y, X1, Y1, Xres, Yres);
        }
        catch (Exception) {}
      }
    }


    public void OnGetSpecialText([In] int Editor, [In] int PageNr, [In] int Kind, 
                                [In, Out] ref int SelectedID)
    {
      if (ThisWPDLLInt.eOnGetSpecialText != null)
      {
        // The raw Kind integer is cast to DataBlockKind without a range check; SelectedID is
        // passed by ref for the handler to set.
        ThisWPDLLInt.eOnGetSpecialText(ThisWPDLLInt, Editor, PageNr, (DataBlockKind)Kind, ref SelectedID);
      }
    }


    public void OnMeasurePage([In] int Editor, [In] int PageNr, [In] IWPMeasurePageParam Size)
    {
      if (ThisWPDLLInt.eOnMeasurePage != null)
      {
        ThisWPDLLInt.eOnMeasurePage(ThisWPDLLInt, Editor, PageNr, Size);
      }
      // Size is released after the handler, so measurements must be written to it during the call.
      Marshal.ReleaseComObject(Size);
    }


    public void OnAfterSaveImage      ([In] int Editor, [In] IWPTextObj TextObj)
    {
      if (ThisWPDLLInt.eOnAfterSaveImage != null)
      {
        ThisWPDLLInt.eOnAfterSaveImage(ThisWPDLLInt, Editor, TextObj);
      }
      Marshal.ReleaseComObject(TextObj);
    }

    
    /// <summary>
    /// Unlike OnMouseDown, Button is passed on as the raw integer and is not mapped to
    /// MouseButtons.
    /// </summary>
    public void OnMouseDownWord       ([In] int Editor, [In] int Button, 
                                      [In] int Shift, [In] int X, [In] int Y,
                                      [In] IWPParInterface Paragraph, [In] int PosInPar, [In] int Count)
    {
      if (ThisWPDLLInt.eOnMouseDownWord != null)
      {
        ThisWPDLLInt.eOnMouseDownWord(ThisWPDLLInt, Editor, Button, Shift, X, Y, Paragraph, PosInPar, Count);
      }
      Marshal.ReleaseComObject(Paragraph);
    }


    /// <summary>
    /// No editor number is supplied here; the handler gets only the position, hint text and a ref
    /// Ignore flag.
    /// </summary>
    public void OnShowHint([In] int X, [In] int Y, [In] string Hint, [In, Out] ref Boolean Ignore)
    {
      if (ThisWPDLLInt.eOnShowHint != null)
      {
        ThisWPDLLInt.eOnShowHint(ThisWPDLLInt, X, Y, Hint, ref Ignore);
      }
    }


    /// <summary>
    /// The OnClick will occur when the DLL fired the OnClick event.
    /// </summary>
    /// <param name="Editor">The current editor displayed</param>
    /// <param name="Handled">Not yet implemented</param>
    public void OnClick ([In] int Editor, [In, Out] ref System.Boolean Handled)
    {
      System.EventArgs e;
      // Handled is neither read nor written, so the DLL gets back the value it passed in.
      ThisWPDLLInt.EventEditor = Editor;

      e = new wpEventArgs(Editor);
      ThisWPDLLInt._OnClick(e);
    }


    /// <summary>
    /// The OnDblClick will occur when the DLL fired the OnDblClick event.
    /// </summary>
    /// <param name="Editor">The current editor displayed</param>
    /// <param name="Handled">Not yet implemented</param>
    public void OnDblClick([In] int Editor, [In, Out] ref System.Boolean Handled)
    {
      System.EventArgs e;
      // As in OnClick, Handled returns to the DLL unchanged.
      ThisWPDLLInt.EventEditor = Editor;

      e = new wpEventArgs(Editor);
      ThisWPDLLInt._OnDoubleClick(e);
    }


    /// <summary>
    /// The OnChangingText will occur when the DLL fired the OnChangingText event.
    /// </summary>
    /// <param name="Editor">The current editor displayed</param>
    /// <param name="AllowChange">Set to allow or deny the change</param>
    public void OnChangingText([In] int Editor, [In, Out] ref System.Boolean AllowChange)
    {
      // Without a handler, AllowChange keeps the DLL's incoming value.
      if (ThisWPDLLInt.eOnChangingText != null)
      {
        ThisWPDLLInt.eOnChangingText(ThisWPDLLInt, Editor, ref AllowChange);
      }
    }


    /// <summary>
    /// The OnEnumParOrStyle occurs for each enumerated paragraph or style.
    /// </summary>
    /// <param name="IsControlPar">Distinguish between native WP paragraphs and WP modelled paragraphs</param>
    /// <param name="StartPos">Start position</param>
    /// <param name="Count">Count</param>
    /// <param name="ParText">IWPParInterface</param>
    /// <param name="ParAttr">IWPAttrInterface</param>
    /// <param name="EventParam">Additional parameters</param>
    /// <param name="Abort">Stop processing</param>
    public void OnEnumParOrStyle([In] bool IsControlPar, [In] int StartPos, [In] int Count, 
      [In] IWPParInterface ParText, [In] IWPAttrInterface ParAttr, [In] int EventParam, [In,Out] ref System.Boolean Abort)
    {
      if (ThisWPDLLInt.eOnEnumParOrStyle != null)
      {
        ThisWPDLLInt.eOnEnumParOrStyle(ThisWPDLLInt, IsControlPar, StartPos, Count, ParText, ParAttr, EventParam, ref Abort);
      }
      // Both interfaces are released after every enumerated item, so a handler that must keep data
      // has to copy it out.
      Marshal.ReleaseComObject(ParText);
      Marshal.ReleaseComObject(ParAttr);
    }


    /// <summary>
    /// The OnEnumTextObject occurs for each enumerated text object.
    /// </summary>
    /// <param name="ObjType">Type of the textobject</param>
    /// <param name="Name">Name of the textobject</param>
    /// <param name="Command">Command of the textobject</param>
    /// <param name="Obj">IWPTextObj</param>
    /// <param name="EventParam">Additional parameters</param>
    /// <param name="Abort">Stop processing</param>
    public void OnEnumTextObj([In] TextObjTypes ObjType, [In] string Name, [In] string Command,
                              [In] IWPTextObj Obj, [In] int EventParam, [In,Out] ref bool Abort)
    {
      if (ThisWPDLLInt.eOnEnumTextObj != null)
      {
        ThisWPDLLInt.eOnEnumTextObj(ThisWPDLLInt, ObjType, Name, Command, Obj, EventParam, ref Abort);
      }
      // Obj is released after each enumerated text object, whether or not a handler ran.
      Marshal.ReleaseComObject(Obj);  
    }


    /// <summary>
    /// The OnEnumDataBlocks occurs for each enumerated data block.
    /// </summary>
    /// <param name="DataBlock">IWPDataBlock</param>
    /// <param name="EventParam">Additional parameters</param>
    public void OnEnumDataBlocks([In] IWPDataBlock DataBlock, [In] int EventParam)
    {
      if (ThisWPDLLInt.eOnEnumDataBlocks != null)
      {
        ThisWPDLLInt.eOnEnumDataBlocks(ThisWPDLLInt, DataBlock, EventParam);
      }
      // Each data block is released right after its handler call.
      Marshal.ReleaseComObject(DataBlock);
    }


    /// <summary>
    /// The OnCreateNewCell occurs when a new table cell is created.
    /// </summary>
    /// <param name="ColNr">Column number</param>
    /// <param name="RowNr">Row number</param>
    /// <param name="CellText">IWPParInterface</param>
    /// <param name="CellAttr">IWPAttrInterface</param>
    /// <param name="EventParam">Additional parameters</param>
    /// <param name="AbortAtRowEnd">Stop processing at end of row</param>
    public void OnCreateNewCell([In] int ColNr, [In] int RowNr, [In] IWPParInterface CellText,
                                [In] IWPAttrInterface CellAttr, [In] int EventParam, [In, Out] ref bool AbortAtRowEnd)
    {
      if (ThisWPDLLInt.eOnCreateNewCell != null)
      {
        ThisWPDLLInt.eOnCreateNewCell(ThisWPDLLInt, ColNr, RowNr, CellText, CellAttr, EventParam, ref AbortAtRowEnd);
      }
      // Both the cell text and the cell attribute interfaces are released after every new cell.
      Marshal.ReleaseComObject(CellText);
      Marshal.ReleaseComObject(CellAttr);
    }


    /// <summary>
    /// OnUpdateGUI can/should be used to refresh your GUI.
    /// </summary>
    /// <param name="Editor">The current editor displayed</param>
    /// <param name="UpdateFlags">Flags for what's (not) to update</param>
    /// <param name="StateFlags">Flags for the states</param>
    /// <param name="PageNr">Current pagenumber displayed</param>
    /// <param name="PageCount">Count of pages in displayed page</param>
    /// <param name="LineNr">Current LineNumber displayed</param>
    public void OnUpdateGUI([In] int Editor, [In] int UpdateFlags, [In] int StateFlags, [In] Int32 PageNr, [In] int PageCount, [In] Int32 LineNr)
    {
      if (ThisWPDLLInt.eOnUpdateGUI != null)
      {
        // All counters and flags pass straight through; no COM object is involved.
        ThisWPDLLInt.eOnUpdateGUI(ThisWPDLLInt, Editor, UpdateFlags, StateFlags, PageNr, PageCount, LineNr);
      }
    }
    
    /// <summary>
    /// This event allows you to supply FormulaVariables 
    /// </summary>
    /// <param name="Name">Name of variable to read</param>
    /// <param name="Value">Value containing result</param>
    /// <param name="BandContext">Report band the variable is read in</param>
    /// <param name="CountInGroup">Count in the current group</param>
    public void OnReadFormulaVar(string Name, IWPReportBand BandContext, int CountInGroup, out double Value)
    {
      // Value is set to 0 first because an out parameter must be assigned on every path. Without a
      // handler the variable therefore reads as 0; with a handler, the handler's out assignment
      // replaces it.
      Value = 0;
      if (ThisWPDLLInt.eOnReadFormulaVar != null)
      {
        ThisWPDLLInt.eOnReadFormulaVar(ThisWPDLLInt, Name, BandContext, CountInGroup, out Value);
      }
      // BandContext is released after the value has been produced.
      Marshal.ReleaseComObject(BandContext);
    }
  }
}
