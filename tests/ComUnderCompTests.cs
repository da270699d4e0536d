/*
 * Checks that ComUnderComp wraps a library UnderComp in both directions, and that a wrapper
 * holding no object reads zero and ignores writes.
 */
using IBApi;
using TWSLib;
using Xunit;

namespace Tests
{
    public class ComUnderCompTests
    {
        [Fact]
        public void WrapsTheLibraryObjectBothWays()
        {
            var under = new UnderComp { ConId = 5, Delta = 0.5, Price = 10 };
            var com = (ComUnderComp)under;
            com.Price = 11;

            Assert.Equal(5, ((IUnderComp)com).conId);
            // Same rather than Equal: casting back must give the very object wrapped, which is why
            // the write to com.Price shows up in under.Price.
            Assert.Same(under, (UnderComp)com);
            Assert.Equal(11, under.Price);
        }

        [Fact]
        public void WithNoDataReadsZeroAndDropsWrites()
        {
            var com = new ComUnderComp();
            com.Delta = 1;

            Assert.Equal(0.0, com.Delta);
            Assert.Null((UnderComp)com);
        }
    }
}
