using System.Windows.Forms;
using AxcsXImage;
using Xunit;

public class AxImageBoxTests
{
    [Fact]
    public void W2_AMemberCalledBeforeAControlIsAttachedThrowsNamingIt()
    {
        var box = new AxImageBox();
        var e = Assert.Throws<AxHost.InvalidActiveXStateException>(() => box.JPEGQuality = 80);
        Assert.Contains("JPEGQuality", e.ToString());
        Assert.Contains("ResizeImage", Assert.Throws<AxHost.InvalidActiveXStateException>(() => box.ResizeImage(1, 2)).ToString());
    }
}
