/*
 * Converts strings to booleans and numbers without throwing, returning a fixed fallback when
 * parsing fails; the Is methods let callers tell a parsed value from that fallback.
 */
namespace Valtatia.AI.Utility
{
    public class Converters
    {
        public static bool ConvertToBoolean(string strValue)
        {
            bool bResult;
            if (bool.TryParse(strValue, out bResult))
                return bResult;

            // Null, empty or non-boolean text such as "yes" yields false, so "False" and "abc"
            // give the same result.
            return false;
        }
        public static decimal ConvertToDecimal(string strValue)
        {
            decimal decimalResult;
            // Decimal parsing follows the current culture, so "1,5" may parse or fail depending on
            // the machine.
            if (decimal.TryParse(strValue, out decimalResult))
                return decimalResult;

            // A failed parse returns -1, the same as a successfully parsed "-1"; IsDecimal
            // separates the two.
            return -1;
        }
        public static int ConvertToInteger(string strValue)
        {
            int intResult;
            if (int.TryParse(strValue, out intResult))
                return intResult;

            // Out-of-range text such as "3000000000" fails int parsing and also returns -1.
            return -1;
        }
        public static long ConvertToLong(string strValue)
        {
            long lngResult;
            if (long.TryParse(strValue, out lngResult))
                return lngResult;

            return -1;
        }
        public static bool IsInteger(string strValue)
        {
            int intResult;
            // Default integer parsing rejects decimal points and group separators, so "1.0" and
            // "1,000" return false.
            if (int.TryParse(strValue, out intResult))
                return true;

            return false;
        }
        public static bool IsDecimal(string strValue)
        {
            decimal decimalResult;
            if (decimal.TryParse(strValue, out decimalResult))
                return true;

            return false;
        }
    }
}
