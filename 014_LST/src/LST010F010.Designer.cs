using System.Drawing;
using System.Windows.Forms;

namespace LST
{
    partial class LST010F010
    {
        private TELREMEX.BT_MultiComboBox cmb003LST010F010;
        private Button btn004LST010F010;
        private DateTimePicker dte005LST010F010;
        private DateTimePicker dte006LST010F010;
        private ComboBox cmb007LST010F010;
        private CheckBox chk008LST010F010;
        private TextBox txt009LST010F010;
        private TextBox txt010LST010F010;
        private TextBox txt011LST010F010;
        private Button btn012LST010F010;
        private Button btn013LST010F010;
        private Button btn014LST010F010;

        private void InitializeComponent()
        {
            this.cmb003LST010F010 = new TELREMEX.BT_MultiComboBox { Name = "cmb003LST010F010", Location = new Point(110, 52), Size = new Size(220, 20) };
            this.btn004LST010F010 = new Button { Name = "btn004LST010F010", Location = new Point(340, 50), Size = new Size(60, 23), Text = "検索" };
            this.dte005LST010F010 = new DateTimePicker { Name = "dte005LST010F010", Location = new Point(110, 82), Size = new Size(120, 20), Format = DateTimePickerFormat.Short };
            this.dte006LST010F010 = new DateTimePicker { Name = "dte006LST010F010", Location = new Point(250, 82), Size = new Size(120, 20), Format = DateTimePickerFormat.Short };
            this.cmb007LST010F010 = new ComboBox { Name = "cmb007LST010F010", Location = new Point(110, 112), Size = new Size(290, 20), DropDownStyle = ComboBoxStyle.DropDownList };
            this.chk008LST010F010 = new CheckBox { Name = "chk008LST010F010", Location = new Point(110, 140), Size = new Size(290, 20), Text = "明細をCSVにも出力する" };
            this.txt009LST010F010 = new TextBox { Name = "txt009LST010F010", Location = new Point(110, 168), Size = new Size(290, 20) };
            this.txt010LST010F010 = new TextBox { Name = "txt010LST010F010", Location = new Point(110, 196), Size = new Size(290, 20) };
            this.txt011LST010F010 = new TextBox { Name = "txt011LST010F010", Location = new Point(110, 224), Size = new Size(290, 20) };
            this.btn012LST010F010 = new Button { Name = "btn012LST010F010", Location = new Point(110, 260), Size = new Size(85, 23), Text = "出力" };
            this.btn013LST010F010 = new Button { Name = "btn013LST010F010", Location = new Point(205, 260), Size = new Size(85, 23), Text = "登録" };
            this.btn014LST010F010 = new Button { Name = "btn014LST010F010", Location = new Point(300, 260), Size = new Size(85, 23), Text = "閉じる" };
            this.cmb007LST010F010.Items.AddRange(new object[] { "貸出者所属毎の貸出目的集計", "貸出目的毎の貸出月集計", "貸出者所属毎の貸出月集計",
                "貸出者毎の貸出月集計", "登録件数（初回受入日）", "貸出件数（貸出担当者）", "返却件数（返却担当者）" });
            this.cmb007LST010F010.SelectedIndex = 0;
            string[] titles = { "管理物", "期間", "集計", "", "タイトル", "雛型ファイル", "シート" };
            for (int i = 0; i < titles.Length; i++)
            {
                this.Controls.Add(new Label { Location = new Point(12, 55 + i * 28), AutoSize = true, Text = titles[i] });
            }
            this.Controls.AddRange(new Control[] { this.cmb003LST010F010, this.btn004LST010F010, this.dte005LST010F010, this.dte006LST010F010,
                this.cmb007LST010F010, this.chk008LST010F010, this.txt009LST010F010, this.txt010LST010F010, this.txt011LST010F010,
                this.btn012LST010F010, this.btn013LST010F010, this.btn014LST010F010 });
            this.btn004LST010F010.Click += (s, e) => this.SearchMNGITEM_GRP();
            this.btn012LST010F010.Click += this.btn012LST010F010_Click;
            this.btn013LST010F010.Click += this.btn013LST010F010_Click;
            this.btn014LST010F010.Click += (s, e) => this.EndProc();
            this.Load += this.LST010F010_Load;
            this.Name = "LST010F010";
            this.Text = "貸出統計";
            this.Title = "貸 出 統 計";
            this.ClientSize = new Size(640, 310);
        }
    }
}
