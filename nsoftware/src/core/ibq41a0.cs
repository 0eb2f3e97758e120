using System;
using System.Drawing;
using System.Windows.Forms;

namespace nsoftware.core
{
	/// <summary>
	/// The About box the components' About property opens: the licence text and an OK button.
	/// </summary>
	internal class ibq41a0 : Form
	{
		public ibq41a0(string text)
		{
			Text = "About";
			FormBorderStyle = FormBorderStyle.FixedDialog;
			MaximizeBox = false;
			MinimizeBox = false;
			StartPosition = FormStartPosition.CenterScreen;
			ClientSize = new Size(420, 170);

			Label message = new Label();
			message.Text = text ?? "";
			message.Location = new Point(12, 12);
			message.Size = new Size(396, 110);
			Controls.Add(message);

			Button ok = new Button();
			ok.Text = "OK";
			ok.DialogResult = DialogResult.OK;
			ok.Location = new Point(333, 132);
			Controls.Add(ok);
			AcceptButton = ok;
			CancelButton = ok;
		}
	}
}
