/*
 * Matches text against a glob-style pattern: '*' for any run of characters, '?' for exactly one,
 * '[...]' for a set or range of characters, and '\\' to take the next pattern character literally.
 * IsMatch turns both strings into char arrays and starts MatchAt at position 0 of each. MatchAt
 * walks both arrays in one loop and recurses at each '*' to try every possible split of the
 * remaining text. ignoreCase affects only plain and escaped characters, not set members or range
 * bounds.
 */
using System;

namespace QbXml.Transactions
{
    internal sealed class WildcardMatcher
    {
        public static bool IsMatch(string text, string pattern, bool ignoreCase)
        {
            return QbXml.Transactions.WildcardMatcher.MatchAt(text.ToCharArray(), 0, pattern.ToCharArray(), 0, ignoreCase);
        }

        public static bool MatchAt(char[] text, int textIndex, char[] pattern, int patternIndex, bool ignoreCase)
        {
            while (true)
            {
                if (pattern.Length == patternIndex)
                    return (text.Length == textIndex);
                // Once the text is used up, only a '*' can still match, as an empty run. A '?', a
                // set or a literal fails here, which also keeps the text reads below in range.
                if ((text.Length == textIndex) && (pattern[patternIndex] != '*'))
                    return false;
                if (pattern[patternIndex] == '*')
                {
                    patternIndex++;
                    // A trailing '*' absorbs whatever text is left, so no further checking is
                    // needed.
                    if (pattern.Length == patternIndex)
                        return true;
                    // Tries the rest of the pattern at each text position from here to the end.
                    // Example: for "a*c" against "abc", after 'a' matches, the try at "bc" fails
                    // on 'b' and the try at "c" succeeds.
                    while (true)
                    {
                        if (QbXml.Transactions.WildcardMatcher.MatchAt(text, textIndex, pattern, patternIndex, ignoreCase) == true)
                            return true;
                        if (text.Length == textIndex)
                            return false;
                        textIndex++;
                    }
                }
                else
                {
                    if (pattern[patternIndex] == '?')
                    {
                        patternIndex++;
                        textIndex++;
                        continue;
                    }
                    if (pattern[patternIndex] == '[')
                    {
                        patternIndex++;
                        while (true)
                        {
                            // Reaching ']' or the end of the pattern without a hit means the
                            // character is not in the set. For the same reason, ']' can never
                            // itself be a member.
                            if ((pattern.Length == patternIndex) || (pattern[patternIndex] == ']'))
                                return false;
                            if (pattern[patternIndex] == text[textIndex])
                                break;
                            // An x-y range accepts the character if it lies between x and y in
                            // either order, so "[a-c]" and "[c-a]" both match 'b'. A dash with
                            // nothing after it fails the whole match.
                            if ((pattern.Length > patternIndex + 1) && (pattern[patternIndex + 1] == '-'))
                            {
                                if (pattern.Length <= patternIndex + 2)
                                    return false;
                                char rangeEnd = pattern[patternIndex + 2];
                                if ((pattern[patternIndex] <= text[textIndex]) && (rangeEnd >= text[textIndex]))
                                    break;
                                if ((pattern[patternIndex] >= text[textIndex]) && (rangeEnd <= text[textIndex]))
                                    break;
                                // When the range misses, this steps over the '-' and the range end
                                // before moving to the next member.
                                patternIndex += 2;
                            }
                            patternIndex++;
                        }
                        // After a hit, skips ahead to the closing ']'. If the set is never closed,
                        // the index is left at the pattern end, so the outer loop treats the
                        // pattern as finished.
                        while ((pattern.Length == patternIndex) || (pattern[patternIndex] != ']'))
                        {
                            if (pattern.Length == patternIndex)
                            {
                                patternIndex--;
                                break;
                            }
                            patternIndex++;
                        }
                        patternIndex++;
                        textIndex++;
                        continue;
                    }
                    if (pattern[patternIndex] == '\\')
                    {
                        // A backslash at the very end has nothing to escape, so the match fails.
                        patternIndex++;
                        if (pattern.Length == patternIndex)
                            return false;
                    }
                    char patternChar = pattern[patternIndex];
                    char textChar = text[textIndex];
                    if (ignoreCase == true)
                    {
                        // Char.ToUpper uses the current culture's casing rules.
                        patternChar = Char.ToUpper(patternChar);
                        textChar = Char.ToUpper(textChar);
                    }
                    if (patternChar != textChar)
                        return false;
                    patternIndex++;
                    textIndex++;
                }
            }
        }
    }
}
