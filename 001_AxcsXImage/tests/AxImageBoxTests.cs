using System;
using System.Collections.Generic;
using System.Reflection;
using System.Windows.Forms;
using AxcsXImage;
using Stubs;
using Xunit;

public class AxImageBoxTests
{
    /// <summary>
    /// xUnit builds a new instance of this class for every test, so each test starts with an
    /// unattached wrapper and an empty Calls log.
    /// </summary>
    private readonly AxImageBox box = new AxImageBox();
    private readonly ImageBoxStandIn control = new ImageBoxStandIn();

    // Attaches the stand-in where AxHost's AttachInterfaces would, as the example does.
    private void Attach() =>
        typeof(AxImageBox).GetField("ocx", BindingFlags.Instance | BindingFlags.NonPublic).SetValue(box, control.Control);

    [Fact]
    public void AMemberCalledBeforeAControlIsAttachedThrowsNamingIt()
    {
        // With no Attach, the wrapper has no control, so both a property set and a method call
        // must throw, and each exception's text must carry the member's name.
        var e = Assert.Throws<AxHost.InvalidActiveXStateException>(() => box.JPEGQuality = 80);
        Assert.Contains("JPEGQuality", e.ToString());
        Assert.Contains("ResizeImage", Assert.Throws<AxHost.InvalidActiveXStateException>(() => box.ResizeImage(1, 2)).ToString());
    }

    [Fact]
    public void APropertySetThroughTheWrapperIsWhatTheControlHolds()
    {
        Attach();
        box.JPEGQuality = 85;
        box.MergeStyle = (csXImage.TxWMStyle)3;
        Assert.Equal(85, control.Control.JPEGQuality);
        Assert.Equal((csXImage.TxWMStyle)3, box.MergeStyle);
    }

    [Fact]
    public void MethodsAndIndexedAccessorsReachTheControlWithTheirArguments()
    {
        Attach();
        box.ResizeImage(640, 480);
        box.set_FFO_Keywords(2, "Kamera");
        Assert.Equal("Kamera", box.get_FFO_Keywords(2));
        box.ConvertEventXY(5, 6, out int x, out int y);
        Assert.Equal(new[] { "ResizeImage(640, 480)", "ConvertEventXY(5, 6, 0, 0)" }, control.Calls);
    }

    [Fact]
    public void ControlEventsReachTheirHandlers()
    {
        var seen = new List<string>();
        box.OnMouseDown += (s, e) => seen.Add($"down {e.button} {e.shiftState} {e.x} {e.y}");
        box.OnMouseMove += (s, e) => seen.Add($"move {e.shiftState} {e.x} {e.y}");
        box.OnClick += (s, e) => seen.Add("click " + (s == box));
        // No control is attached here. OnDblClick has no handler, so it adds nothing and must not
        // throw, which leaves exactly three entries. MouseDown's (2, 1, 30, 40) reaches the
        // handler as button, shiftState, x, y.
        var sink = new AxImageBoxEventMulticaster(box);
        sink.OnMouseDown(2, 1, 30, 40);
        sink.OnMouseMove(0, 31, 41);
        sink.OnClick();
        sink.OnDblClick();
        Assert.Equal(new[] { "down 2 1 30 40", "move 0 31 41", "click True" }, seen);
    }

    [Fact]
    public void ShowAboutBoxReachesTheControl()
    {
        Attach();
        box.ShowAboutBox();
        Assert.Equal(new[] { "AboutBox()" }, control.Calls);
    }
}
