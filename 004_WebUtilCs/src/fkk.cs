/*
 * Turns a control's Tag (the record id a form keeps there) into the id number.
 */
namespace WebUtilCs
{
    public class fkk
    {
        /// <summary>
        /// The number at the start of the value's text, as Visual Basic's Val reads it; 0 for
        /// Nothing or a text that does not start with a number.
        /// </summary>
        public static long Val1(object value)
        {
            if (value == null)
            {
                return 0;
            }
            return (long)Microsoft.VisualBasic.Conversion.Val(value.ToString());
        }
    }
}
