/*
 * Checks that Converters parses text into bool, decimal, int and long, and returns -1 for bad,
 * null or empty text. It also checks that IsInteger rejects values beyond int range while
 * IsDecimal accepts them.
 */
using Valtatia.AI.Utility;
using Xunit;

namespace Valtatia.AI.Utility.Tests
{
    public class ConvertersTests
    {
        [Fact]
        public void ParsesTextAndFallsBackOnBadText()
        {
            Assert.True(Converters.ConvertToBoolean("True"));
            // "yes" parses to false, so only the text "True" is tested as true.
            Assert.False(Converters.ConvertToBoolean("yes"));
            Assert.Equal(12.5m, Converters.ConvertToDecimal("12.5"));
            Assert.Equal(-1m, Converters.ConvertToDecimal("abc"));
            Assert.Equal(42, Converters.ConvertToInteger("42"));
            Assert.Equal(-1, Converters.ConvertToInteger(null));
            Assert.Equal(3000000000L, Converters.ConvertToLong("3000000000"));
            Assert.Equal(-1L, Converters.ConvertToLong(""));
        }

        [Fact]
        public void IntegerCheckRefusesTextTooLargeForInt()
        {
            Assert.True(Converters.IsInteger("7"));
            // 3000000000 is above int's largest value of 2147483647, so IsInteger is false even
            // though ConvertToLong accepts the same text.
            Assert.False(Converters.IsInteger("3000000000"));
            Assert.True(Converters.IsDecimal("3000000000.5"));
            Assert.False(Converters.IsDecimal("1,2,3x"));
        }
    }
}
