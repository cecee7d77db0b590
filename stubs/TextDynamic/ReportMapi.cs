// Stand-in for the TextDynamic word-processor engine: its report part and its mail (MAPI) part.

using System.Windows.Forms;

namespace WPDynamic
{
  /// <summary>
  /// Report: the text of the template editor is one data band, named "Body". For each record the band
  /// reports StartBand (state 0; Abort ends the report), its fields are merged through OnFieldGetText and the
  /// band is added to the result editor, then EndBand (1) and StartRecord (8) are reported.
  /// </summary>
  public class WPReport : IWPReport
  {
    const int MaxBands = 10000;   // ends a report whose handler never aborts
    readonly WPMemoEditor template, result;

    public WPReport(WPMemoEditor Template, WPMemoEditor Result)
    {
      template = Template;
      result = Result;
    }

    /// <summary>Command 2 builds the report and returns the number of bands; no other command is carried.</summary>
    public int Command(int ComID)
    {
      if (ComID != 2) return 0;
      var band = new ReportBand { Name = "Body" };
      string text = template.SourceRtf;
      int count = 0;
      bool abort = false;
      using (var output = new RichTextBox())
      {
        while (count < MaxBands)
        {
          template.Events.OnReportState(band.Name, 0, band, ref abort);
          if (abort) break;
          string merged = WPMemoEditor.Merge(text, (i, name, shown) => result.AskField(name, shown));
          WPMemoEditor.AppendRtf(output, merged);
          count++;
          template.Events.OnReportState(band.Name, 1, band, ref abort);
          if (abort) break;
          template.Events.OnReportState(band.Name, 8, band, ref abort);
          if (abort) break;
        }
        result.SetDocument(output.Rtf, true);
      }
      return count;
    }

    class ReportBand : IWPReportBand
    {
      public string Name { get; set; }
    }
  }

  /// <summary>Mail: Prepare makes the shown text an HTML body; the stand-in has no embedded images to attach.</summary>
  public class WPMapi : IWPMapi
  {
    readonly WPMemoEditor memo;
    public WPMapi(WPMemoEditor Memo) { memo = Memo; }

    public string Body { get; set; } = "";
    public string AttachmentList { get; private set; } = "";

    public int Prepare(int Mode, int Options)
    {
      Body = WPMemoEditor.Html(memo.Box.Text);
      AttachmentList = "";
      return 0;
    }

    /// <summary>The stand-in sends nothing itself: a command ends the prepared mail.</summary>
    public int Command(int ComID, string Param1, string Param2)
    {
      Body = "";
      AttachmentList = "";
      return 0;
    }
  }
}
