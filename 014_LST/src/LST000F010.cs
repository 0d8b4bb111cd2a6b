/*
 * Gives every loan-statistics screen a full-width dark red header strip with a title label, and
 * closes the form when F12 is pressed. The Title property reads and writes that label, and EndProc
 * is the shared way to close the form.
 */
using System.Drawing;
using System.Windows.Forms;

namespace LST
{
    /// <summary>
    /// 貸出統計の基底フォーム：ヘッダー（タイトル）と閉じる処理（F12）。
    /// </summary>
    public class LST000F010 : TELREMEX.frmBase
    {
        protected Panel pnl001LST000F010;
        protected Label lbl002LST000F010;

        public LST000F010()
        {
            this.pnl001LST000F010 = new Panel { Name = "pnl001LST000F010", BackColor = Color.DarkRed, Location = new Point(0, 0), Size = new Size(640, 40), Anchor = AnchorStyles.Top | AnchorStyles.Left | AnchorStyles.Right };
            this.lbl002LST000F010 = new Label { Name = "lbl002LST000F010", ForeColor = Color.White, AutoSize = true, Location = new Point(13, 10), Text = "処理名称" };
            this.pnl001LST000F010.Controls.Add(this.lbl002LST000F010);
            this.Controls.Add(this.pnl001LST000F010);
        }

        /// <summary>ヘッダーのタイトル</summary>
        public string Title
        {
            get { return this.lbl002LST000F010.Text; }
            // A null or empty title puts back the placeholder "処理名称", so the header label is never
            // left blank.
            set { this.lbl002LST000F010.Text = string.IsNullOrEmpty(value) ? "処理名称" : value; }
        }

        /// <summary>終了処理</summary>
        protected void EndProc()
        {
            // Validation is turned off first, so a control holding invalid input cannot stop Close
            // from running.
            this.AutoValidate = AutoValidate.Disable;
            this.Close();
        }

        public override bool F12KeyProc()
        {
            this.EndProc();
            // Returns true after closing, to report the key as handled.
            return true;
        }
    }
}
