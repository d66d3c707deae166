// Stand-in for Aspose.Cells' Workbook, as the Mailer's import uses it: open an XLS or XLSX file and save its
// first sheet as CSV (the format chosen by the target's extension). Reading is handed on to ExcelDataReader.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Text;
using ExcelDataReader;

namespace Aspose.Cells
{
    public class Workbook : IDisposable
    {
        private readonly List<object[]> rows = new List<object[]>();

        public Workbook(string fileName)
        {
            using (var stream = File.Open(fileName, FileMode.Open, FileAccess.Read, FileShare.ReadWrite))
            using (var reader = ExcelReaderFactory.CreateReader(stream))
            {
                while (reader.Read())
                {
                    var row = new object[reader.FieldCount];
                    for (int i = 0; i < row.Length; i++)
                        row[i] = reader.GetValue(i);
                    rows.Add(row);
                }
            }
        }

        public void Save(string fileName)
        {
            if (!string.Equals(Path.GetExtension(fileName), ".csv", StringComparison.OrdinalIgnoreCase))
                throw new NotSupportedException("Only saving as .csv is supported: " + fileName);

            using (var writer = new StreamWriter(fileName, false, new UTF8Encoding(false)))
            {
                foreach (var row in rows)
                {
                    var fields = new string[row.Length];
                    for (int i = 0; i < row.Length; i++)
                        fields[i] = CsvField(Convert.ToString(row[i], CultureInfo.InvariantCulture));
                    writer.WriteLine(string.Join(",", fields));
                }
            }
        }

        private static string CsvField(string value)
        {
            if (value.IndexOfAny(new[] { ',', '"', '\r', '\n' }) < 0) return value;
            return "\"" + value.Replace("\"", "\"\"") + "\"";
        }

        public void Dispose()
        {
            rows.Clear();
        }
    }
}
