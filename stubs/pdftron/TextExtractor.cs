// Stand-in for pdftron's TextExtractor with its Line and Word: only what 004_subexe calls.
// PdfPig finds the words, groups them into lines and blocks, and orders the blocks for reading.
using System;
using System.Collections.Generic;
using System.Linq;
using UglyToad.PdfPig.DocumentLayoutAnalysis;
using UglyToad.PdfPig.DocumentLayoutAnalysis.PageSegmenter;
using UglyToad.PdfPig.DocumentLayoutAnalysis.ReadingOrderDetector;
using UglyToad.PdfPig.DocumentLayoutAnalysis.WordExtractor;

namespace pdftron.PDF
{
    public class TextExtractor : IDisposable
    {
        private List<TextLine> lines = new List<TextLine>();

        public void Begin(Page page)
        {
            var words = page.Content.GetWords(NearestNeighbourWordExtractor.Instance).ToList();
            var blocks = DocstrumBoundingBoxes.Instance.GetBlocks(words);
            lines = UnsupervisedReadingOrderDetector.Instance.Get(blocks)
                .OrderBy(b => b.ReadingOrder)
                .SelectMany(b => b.TextLines)
                .ToList();
        }

        public Line GetFirstLine()
        {
            return new Line(lines, 0);
        }

        public void Dispose()
        {
        }

        public class Line
        {
            private readonly List<TextLine> lines;
            private readonly int index;

            internal Line(List<TextLine> lines, int index)
            {
                this.lines = lines;
                this.index = index;
            }

            public bool IsValid()
            {
                return index < lines.Count;
            }

            public Word GetFirstWord()
            {
                return new Word(IsValid() ? lines[index].Words : new UglyToad.PdfPig.Content.Word[0], 0);
            }

            public Line GetNextLine()
            {
                return new Line(lines, index + 1);
            }
        }

        public class Word
        {
            private readonly IReadOnlyList<UglyToad.PdfPig.Content.Word> words;
            private readonly int index;

            internal Word(IReadOnlyList<UglyToad.PdfPig.Content.Word> words, int index)
            {
                this.words = words;
                this.index = index;
            }

            public bool IsValid()
            {
                return index < words.Count;
            }

            public string GetString()
            {
                return words[index].Text;
            }

            public Word GetNextWord()
            {
                return new Word(words, index + 1);
            }
        }
    }
}
