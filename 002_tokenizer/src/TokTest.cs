/*
 * Splits a fixed phrase into words and prints them, stopping at the first empty string the
 * tokenizer returns.
 */
using System;

namespace tokenizer
{
    public class TokTest
    {
        public TokTest()
        {
        }

        [STAThread]
        public static void Main()
        {
            string s = "Hello VB World";
            StringTokenizer st = new StringTokenizer(s);
            string temp;
            temp = st.nextToken();
            // For "Hello VB World" three words print; the fourth call returns "" and ends the
            // loop.
            while (String.CompareOrdinal(temp ?? "", "") != 0)
            {
                Console.WriteLine(temp);
                temp = st.nextToken();
            }
        }
    }

    public class StringTokenizer
    {
        public StringTokenizer(string st)
        {
            s = st;
            set_separator(" ");
        }

        private void set_separator(string sp)
        {
            sep = sp;
            // Each separator character splits on its own, so ", " splits at commas and at spaces.
            sArray = s.Split(sep.ToCharArray());
            // Re-splits and restarts from the first word.
            i = 0;
        }

        public StringTokenizer(string st, string sepr)
        {
            s = st;
            set_separator(sepr);
        }

        public void setSeparator(string sp)
        {
            set_separator(sp);
        }

        public string nextToken()
        {
            int index = this.i;
            this.i = checked(this.i + 1);
            // Past the last word, every call returns "".
            return (index < sArray.Length ? sArray[index] : "");
        }

        private string s;
        private int i;
        private string sep;
        private string[] sArray;
    }
}
