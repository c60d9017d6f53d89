// Does a host's part for AxImageBox, with the imaging control's stand-in (stubs/) in place of the
// ActiveX control that Mono's AxHost cannot create.
using System;
using System.Reflection;
using System.Windows.Forms;
using AxcsXImage;
using Stubs;

static class Program
{
    static void Main(string[] args)
    {
        string file = args.Length > 0 ? args[0] : "picture.jpg";
        var box = new AxImageBox();
        try
        {
            box.JPEGQuality = 90;
        }
        catch (AxHost.InvalidActiveXStateException e)
        {
            Console.WriteLine("before a control is attached: " + e);
        }

        // AttachInterfaces would take the control's IImageBox from AxHost.GetOcx().
        var control = new ImageBoxStandIn();
        typeof(AxImageBox).GetField("ocx", BindingFlags.Instance | BindingFlags.NonPublic).SetValue(box, control.Control);

        box.JPEGQuality = 90;
        box.MergeTransparency = 0.5;
        box.ColorFormat = (csXImage.TxColorFormat)4;
        Console.WriteLine("JPEGQuality = " + box.JPEGQuality);
        Console.WriteLine("MergeTransparency = " + box.MergeTransparency);
        Console.WriteLine("ColorFormat = " + (int)box.ColorFormat);
        box.LoadFromFile(file);
        box.ResizeImage(640, 480);
        box.set_FFO_Keywords(0, "camera");
        Console.WriteLine("FFO_Keywords[0] = " + box.get_FFO_Keywords(0));
        box.ShowAboutBox();
        Console.WriteLine("the control received: " + string.Join("; ", control.Calls));

        // The control's connection point would call the sink that CreateSink makes.
        box.OnMouseDown += (sender, e) => Console.WriteLine($"OnMouseDown button={e.button} shift={e.shiftState} x={e.x} y={e.y}");
        box.OnClick += (sender, e) => Console.WriteLine("OnClick");
        box.OnAcquireFinish += (sender, e) => Console.WriteLine("OnAcquireFinish");
        var sink = new AxImageBoxEventMulticaster(box);
        sink.OnMouseDown(1, 0, 120, 80);
        sink.OnClick();
        sink.OnAcquireFinish();
    }
}
