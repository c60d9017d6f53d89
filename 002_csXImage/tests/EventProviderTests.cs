/*
 * Checks that the event provider advises a separate sink on the control's connection point for
 * each handler added, across event kinds. Removing one handler must unadvise only its sink, and
 * Dispose must unadvise the rest. The fake container records sinks by cookie and fires OnClick on
 * them, so sink counts and handler tallies show what is advised.
 */
using System;
using System.Collections.Generic;
using System.Runtime.InteropServices.ComTypes;
using csXImage;
using Xunit;

public class EventProviderTests
{
    // Stand-in for the control's connection point container: hands out one connection point
    // for IImageBoxEvents, which keeps the advised sinks by cookie.
    private sealed class Container : IConnectionPointContainer, IConnectionPoint
    {
        public readonly Dictionary<int, IImageBoxEvents> Sinks = new Dictionary<int, IImageBoxEvents>();
        private int next;

        public void FindConnectionPoint(ref Guid riid, out IConnectionPoint ppCP)
        {
            // Any interface ID other than IImageBoxEvents fails the test.
            Assert.Equal(typeof(IImageBoxEvents).GUID, riid);
            ppCP = this;
        }

        public void Advise(object pUnkSink, out int pdwCookie)
        {
            // Cookies start at 1 and rise, so each sink gets a distinct key.
            pdwCookie = ++next;
            Sinks.Add(pdwCookie, (IImageBoxEvents)pUnkSink);
        }

        /// <summary>
        /// An unknown or already removed cookie fails the test, which catches a double unadvise.
        /// </summary>
        public void Unadvise(int dwCookie) => Assert.True(Sinks.Remove(dwCookie));

        public void Click()
        {
            // Copying first keeps enumeration valid even if a sink unadvises during the call.
            foreach (var sink in new List<IImageBoxEvents>(Sinks.Values))
                sink.OnClick();
        }

        public void EnumConnectionPoints(out IEnumConnectionPoints ppEnum) => throw new NotImplementedException();
        public void GetConnectionInterface(out Guid pIID) => throw new NotImplementedException();
        public void GetConnectionPointContainer(out IConnectionPointContainer ppCPC) => throw new NotImplementedException();
        public void EnumConnections(out IEnumConnections ppEnum) => throw new NotImplementedException();
    }

    [Fact]
    public void EachHandlerGetsItsOwnSinkAndRemovalUnadvisesOnlyThatOne()
    {
        var container = new Container();
        var provider = new IImageBoxEvents_EventProvider(container);
        int first = 0, second = 0;
        IImageBoxEvents_OnClickEventHandler one = () => first++, two = () => second++;
        provider.add_OnClick(one);
        provider.add_OnClick(two);
        provider.add_OnMouseUp((b, s, x, y) => { });
        // Two click handlers plus one mouse-up handler make three sinks.
        Assert.Equal(3, container.Sinks.Count);
        container.Click();
        Assert.Equal((1, 1), (first, second));

        provider.remove_OnClick(one);
        container.Click();
        // Only the second handler ran, so first stays 1 and second goes to 2.
        Assert.Equal((1, 2), (first, second));
        Assert.Equal(2, container.Sinks.Count);

        provider.Dispose();
        Assert.Empty(container.Sinks);
    }
}
