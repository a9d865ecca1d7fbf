// Stand-in for Microsoft's FlexGrid ActiveX control (AxMSFlexGridLib.AxMSFlexGrid): a plain
// DataGridView whose cells are set by set_TextMatrix, growing the grid as needed.
using System.ComponentModel;
using System.Windows.Forms;

namespace AxMSFlexGridLib
{
    public class AxMSFlexGrid : DataGridView, ISupportInitialize
    {
        public AxMSFlexGrid()
        {
            AllowUserToAddRows = false;
            ColumnHeadersVisible = false;
            RowHeadersVisible = false;
            ReadOnly = true;
        }

        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public System.Windows.Forms.AxHost.State OcxState { get; set; }

        public void BeginInit() { }

        public void EndInit() { }

        public void set_TextMatrix(int row, int col, string text)
        {
            while (ColumnCount <= col) Columns[Columns.Add("c" + ColumnCount, "")].Width = 48;
            while (RowCount <= row) Rows.Add();
            this[col, row].Value = text;
        }
    }
}
