/*
 * Splits a person's name into salutation, first, middle and last parts. Parse resets state and
 * calls SplitName, which cuts the trimmed text at its first comma. Words before the comma are
 * last-name words; after it come an optional salutation and the given names. With no comma,
 * SplitName reads an optional salutation and then all words into one list. AssignParts then
 * chooses which words become first, middle and last, treating a single letter or a letter plus a
 * dot as a middle initial. A word containing anything other than ASCII letters, '-', '.' or ','
 * raises NameParseException; Parse catches it and puts the whole text in firstName.
 */
namespace QbXml.Transactions
{
    using System;

    internal sealed class NameParser
    {
        private string firstName;
        private string middleName;
        private string lastName;
        private string salutation;
        /// <summary>
        /// Raw text given to the last Parse call, kept even when parsing fails.
        /// </summary>
        private string fullText;

        public NameParser()
        {
            this.firstName = "";
            this.middleName = "";
            this.lastName = "";
            this.salutation = "";
            this.fullText = "";
        }

        public string GetLastName()
        {
            string str = this.firstName;
            return str;
        }

        public string GetFirstName()
        {
            string str = this.middleName;
            return str;
        }

        public string GetMiddleName()
        {
            string str = this.lastName;
            return str;
        }

        public string GetSalutation()
        {
            string str = this.salutation;
            return str;
        }

        public string GetFullName()
        {
            string str = this.fullText;
            return str;
        }

        /// <summary>
        /// Returns how many characters of a salutation at start to take, including one following
        /// dot or space, or 0 if there is none. The text is lowercased and padded with five spaces
        /// so the fixed-width comparisons and the look at the next character never run past the
        /// end. Example "Mr. John": "mr" matches and the next character is '.', so 3 is returned
        /// and "Mr." becomes the salutation.
        /// </summary>
        private int GetSalutationLength(string text, int start)
        {
            int num = 0;
            string str = text.ToLower() + "     ";
            // "mrs" is tested before "mr" so that "Mrs" is not taken as "Mr" followed by 's'.
            if (StringUtil.Substring(str, start, start + 3).Equals("mrs"))
            {
                num = 3;
            }
            else if (StringUtil.Substring(str, start, start + 2).Equals("mr"))
            {
                num = 2;
            }
            else if (StringUtil.Substring(str, start, start + 2).Equals("ms"))
            {
                num = 2;
            }
            else if (StringUtil.Substring(str, start, start + 2).Equals("dr"))
            {
                num = 2;
            }
            else if (StringUtil.Substring(str, start, start + 4).Equals("miss"))
            {
                num = 4;
            }
            if (num > 0)
            {
                // A match not followed by a dot or a space, such as the "dr" at the start of
                // "Drew", is not a salutation.
                if ((str[start + num] == '.') || (str[start + num] == ' '))
                {
                    num++;
                }
                else
                {
                    num = 0;
                }
            }
            // A salutation that ends the text, like "Dr", uses a padding space as its terminator;
            // clamping keeps the length within the real text.
            if ((num > 0) && (num > text.Length))
            {
                num = text.Length;
            }
            int num2 = num;
            return num2;
        }

        private bool IsNameChar(char c)
        {
            bool flag = ((((c == '-') || ((c >= 'a') && (c <= 'z'))) || ((c >= 'A') && (c <= 'Z'))) || (c == '.')) || (c == ',');
            return flag;
        }

        /// <summary>
        /// Counts characters up to the next space or the end of the text. Any character rejected by
        /// IsNameChar, such as a digit, an apostrophe or a tab, aborts the whole parse.
        /// </summary>
        private int GetWordLength(string text, int start)
        {
            int num = 0;
            while (start < text.Length)
            {
                if (text[start] == ' ')
                {
                    int num2 = num;
                    return num2;
                }
                if (!this.IsNameChar(text[start]))
                {
                    throw new NameParseException();
                }
                num++;
                start++;
            }
            int num3 = num;
            return num3;
        }

        private int CountSpaces(string text, int start)
        {
            int num = 0;
            while (start < text.Length)
            {
                if (text[start] != ' ')
                {
                    int num2 = num;
                    return num2;
                }
                num++;
                start++;
            }
            int num3 = num;
            return num3;
        }

        /// <summary>
        /// The first word must be non-empty, so empty text, or a comma with nothing on one side,
        /// fails the parse. Later words are read, skipping runs of spaces, until the end of the
        /// text yields a zero-length word.
        /// </summary>
        private void ReadWords(string text, int start, StringList words)
        {
            int num = this.GetWordLength(text, start);
            if (num == 0)
            {
                throw new NameParseException();
            }
            words.Add(StringUtil.Substring(text, start, start + num));
            start += num;
            do
            {
                start += this.CountSpaces(text, start);
                num = this.GetWordLength(text, start);
                if (num > 0)
                {
                    words.Add(StringUtil.Substring(text, start, start + num));
                    start += num;
                }
            }
            while (num > 0);
        }

        private void ReadSalutationAndWords(string text, int start, StringList words)
        {
            int num = this.GetSalutationLength(text, start);
            if (num > 0)
            {
                this.salutation = StringUtil.Substring(text, start, start + num);
                start += num;
                start += this.CountSpaces(text, start);
            }
            this.ReadWords(text, start, words);
        }

        private void SplitName(string text, StringList firstWords, StringList lastWords)
        {
            text = text.Trim();
            int num = text.IndexOf(',');
            if (num == -1)
            {
                this.ReadSalutationAndWords(text, 0, firstWords);
            }
            else
            {
                this.ReadWords(StringUtil.Substring(text, 0, num), 0, lastWords);
                // The skip count is measured in the full text from just past the comma. That
                // position is index 0 of the substring, so the count matches the substring's own
                // leading spaces.
                this.ReadSalutationAndWords(StringUtil.Substring(text, num + 1), this.CountSpaces(text, num + 1), firstWords);
            }
        }

        /// <summary>
        /// True for a single name character, or a name character followed by a dot, such as "J" or
        /// "J.".
        /// </summary>
        private bool IsInitial(string word)
        {
            bool flag;
            if (word.Length <= 2)
            {
                if (word.Length == 0)
                {
                    flag = false;
                }
                else if (word.Length == 1)
                {
                    flag = this.IsNameChar(word[0]);
                }
                else
                {
                    flag = this.IsNameChar(word[0]) && (word[1] == '.');
                }
            }
            else
            {
                flag = false;
            }
            return flag;
        }

        /// <summary>
        /// In the comma form, all lastWords form the last name, and when there are several given
        /// words, a trailing initial among them becomes the middle name. Without a comma only
        /// firstWords is filled, and ReadWords guarantees it is non-empty.
        /// </summary>
        private void AssignParts(StringList firstWords, StringList lastWords)
        {
            this.firstName = "";
            this.middleName = "";
            this.lastName = "";
            if (lastWords.Count > 0)
            {
                this.lastName = lastWords.Join(0, lastWords.Count - 1);
                if ((firstWords.Count > 1) && this.IsInitial(firstWords.Items[firstWords.Count - 1]))
                {
                    this.middleName = firstWords.Items[firstWords.Count - 1];
                    this.firstName = firstWords.Join(0, firstWords.Count - 2);
                }
                else
                {
                    this.firstName = firstWords.Join(0, firstWords.Count - 1);
                }
            }
            else
            {
                int num;
                bool flag;
                // Searches backward from the second-to-last word down to index 1 for an initial.
                // "John Q Public Smith" finds "Q" at index 1, giving first "John", middle "Q" and
                // last "Public Smith". "Mary Ann Lee" finds none, giving first "Mary Ann" and last
                // "Lee".
                if (firstWords.Count > 2)
                {
                    num = firstWords.Count - 2;
                    flag = false;
                    while (!flag && (num > 0))
                    {
                        if (this.IsInitial(firstWords.Items[num]))
                        {
                            flag = true;
                        }
                        else
                        {
                            num--;
                        }
                    }
                    if (flag)
                    {
                        this.middleName = firstWords.Items[num];
                        this.firstName = firstWords.Join(0, num - 1);
                        this.lastName = firstWords.Join(num + 1, firstWords.Count - 1);
                    }
                    else
                    {
                        this.lastName = firstWords.Items[firstWords.Count - 1];
                        this.firstName = firstWords.Join(0, firstWords.Count - 2);
                    }
                }
                else if (firstWords.Count == 2)
                {
                    this.lastName = firstWords.Items[1];
                    this.firstName = firstWords.Items[0];
                }
                else if (firstWords.Count == 1)
                {
                    // A lone word after a salutation is taken as the surname, as in "Dr. Smith";
                    // without a salutation it becomes the first name.
                    if (this.salutation.Equals(""))
                    {
                        this.firstName = firstWords.Items[0];
                    }
                    else
                    {
                        this.lastName = firstWords.Items[0];
                    }
                }
            }
        }

        public bool Parse(string text)
        {
            bool flag;
            try
            {
                this.fullText = text;
                // Salutation is cleared here because ReadSalutationAndWords assigns it only when
                // one is found. The other parts are reset in AssignParts or in the catch block.
                this.salutation = "";
                StringList firstWords = new StringList();
                StringList lastWords = new StringList();
                this.SplitName(text, firstWords, lastWords);
                this.AssignParts(firstWords, lastWords);
                flag = true;
            }
            catch (NameParseException)
            {
                this.firstName = text;
                this.middleName = "";
                this.lastName = "";
                this.salutation = "";
                flag = false;
            }
            return flag;
        }
    }
}
