// Reads a page's characters through Docnet
// (pdfium) and puts them in reading order, top to bottom, left to right.
using System;
using System.Collections.Generic;
using System.Linq;
using System.Text;
using Docnet.Core.Models;
using Docnet.Core.Readers;

namespace DocnetExtended
{
    /// <summary>
    /// The text of one page in readable order: characters are grouped into lines by their
    /// vertical middle, lines run from the top, characters in a line from the left; a gap wider
    /// than a third of the line height becomes a space.
    /// </summary>
    public sealed class OrderedPageTextReader : IDisposable
    {
        private IPageReader _pageReader;

        /// <param name="document">The open document.</param>
        /// <param name="pageIndex">The zero-based page index.</param>
        public OrderedPageTextReader(IDocReader document, int pageIndex)
        {
            _pageReader = document.GetPageReader(pageIndex);
        }

        public string GetTextInReadableOrder()
        {
            List<Character> characters = _pageReader.GetCharacters()
                .Where(c => c.Char != '\0' && c.Char != '\r' && c.Char != '\n')
                .ToList();
            if (characters.Count == 0)
                return string.Empty;

            List<List<Character>> lines = new List<List<Character>>();
            foreach (Character character in characters.OrderBy(Middle))
            {
                List<Character> line = lines.LastOrDefault();
                if (line != null && Math.Abs(Middle(character) - line.Average(Middle)) <= Math.Max(Height(line[0]), Height(character)) / 2.0)
                    line.Add(character);
                else
                    lines.Add(new List<Character> { character });
            }

            StringBuilder text = new StringBuilder();
            foreach (List<Character> line in lines)
            {
                if (text.Length > 0)
                    text.Append(Environment.NewLine);
                Character? previous = null;
                foreach (Character character in line.OrderBy(c => Math.Min(c.Box.Left, c.Box.Right)))
                {
                    if (previous.HasValue && character.Char != ' ' && previous.Value.Char != ' '
                        && Math.Min(character.Box.Left, character.Box.Right) - Math.Max(previous.Value.Box.Left, previous.Value.Box.Right) > Height(character) / 3.0)
                        text.Append(' ');
                    text.Append(character.Char);
                    previous = character;
                }
            }
            return text.ToString().Trim();
        }

        private static double Middle(Character character) => (character.Box.Top + character.Box.Bottom) / 2.0;

        private static double Height(Character character) => Math.Max(1, Math.Abs(character.Box.Bottom - character.Box.Top));

        public void Dispose()
        {
            _pageReader?.Dispose();
            _pageReader = null;
        }
    }
}
