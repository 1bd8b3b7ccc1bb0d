// Stand-in for the control suite's grid Excel exporter (Infragistics.Win.UltraWinGrid.ExcelExport): writes the
// grid's visible columns (header captions, in the order shown) and its shown rows to an .xlsx workbook through
// DocumentFormat.OpenXml.
using System;
using System.ComponentModel;
using System.Data;
using System.Globalization;
using DocumentFormat.OpenXml;
using DocumentFormat.OpenXml.Packaging;
using DocumentFormat.OpenXml.Spreadsheet;

namespace Infragistics.Win.UltraWinGrid.ExcelExport
{
    public class UltraGridExcelExporter : Component
    {
        public UltraGridExcelExporter() { }

        public UltraGridExcelExporter(IContainer container) { if (container != null) container.Add(this); }

        /// <summary>Writes grid to a new workbook at fileName (replacing any file there).</summary>
        public void Export(UltraGrid grid, string fileName)
        {
            if (grid == null) throw new ArgumentNullException("grid");
            if (string.IsNullOrEmpty(fileName)) throw new ArgumentNullException("fileName");
            var columns = grid.VisibleColumnsInOrder();
            using (SpreadsheetDocument doc = SpreadsheetDocument.Create(fileName, SpreadsheetDocumentType.Workbook))
            {
                WorkbookPart workbookPart = doc.AddWorkbookPart();
                workbookPart.Workbook = new Workbook();
                WorksheetPart sheetPart = workbookPart.AddNewPart<WorksheetPart>();
                SheetData data = new SheetData();

                Row header = new Row { RowIndex = 1U };
                foreach (UltraGridColumn c in columns) header.Append(TextCell(c.Header.Caption));
                data.Append(header);

                uint r = 2;
                foreach (UltraGridRow row in grid.Rows)
                {
                    Row xr = new Row { RowIndex = r++ };
                    foreach (UltraGridColumn c in columns) xr.Append(ValueCell(row.ListObject[c.Key]));
                    data.Append(xr);
                }

                sheetPart.Worksheet = new Worksheet(data);
                Sheets sheets = workbookPart.Workbook.AppendChild(new Sheets());
                sheets.Append(new Sheet { Id = workbookPart.GetIdOfPart(sheetPart), SheetId = 1U, Name = "Sheet1" });
                workbookPart.Workbook.Save();
            }
        }

        private static Cell TextCell(string text)
        {
            return new Cell { DataType = CellValues.InlineString, InlineString = new InlineString(new Text(text ?? string.Empty) { Space = SpaceProcessingModeValues.Preserve }) };
        }

        private static Cell ValueCell(object value)
        {
            if (value == null || value is DBNull) return new Cell();
            if (value is bool) return new Cell { DataType = CellValues.Boolean, CellValue = new CellValue((bool)value ? "1" : "0") };
            if (value is byte || value is short || value is int || value is long || value is float || value is double || value is decimal)
                return new Cell { DataType = CellValues.Number, CellValue = new CellValue(Convert.ToString(value, CultureInfo.InvariantCulture)) };
            // This stub writes dates as text cells in yyyy-MM-dd form, adding the time when it is
            // not midnight. The Infragistics exporter writes them as date values with a date
            // format.
            if (value is DateTime)
            {
                DateTime d = (DateTime)value;
                return TextCell(d.TimeOfDay == TimeSpan.Zero ? d.ToString("yyyy-MM-dd", CultureInfo.InvariantCulture) : d.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture));
            }
            return TextCell(Convert.ToString(value, CultureInfo.CurrentCulture));
        }
    }
}
