/*
 * Provides the modal property-grid editor behind the About property. Invoking it builds a small
 * form: a label fills the body, and an OK button sits docked right inside a bottom panel. The call
 * blocks in ShowDialog until the form is disposed or closed, then returns the incoming value
 * untouched. GetEditStyle returning Modal is what makes the grid offer the button that calls
 * EditValue.
 */
using System;
using System.ComponentModel;
using System.Windows.Forms;
using System.Drawing;
using System.Text;
using nsoftware.core;



#pragma warning disable CS1591
  public class AboutJournalentryTypeEditor : System.Drawing.Design.UITypeEditor {
    public override object EditValue(System.ComponentModel.ITypeDescriptorContext context, IServiceProvider provider, object value){
      System.Windows.Forms.Form aboutForm = new System.Windows.Forms.Form();
      aboutForm.Text = "About";
      Label label = new Label();
      Byte[] registrationName = System.Text.Encoding.ASCII.GetBytes("REGISTRATION_NAME_PLACEHOLDER");
      Byte[] licenseKey = System.Text.Encoding.ASCII.GetBytes("LICENSE_KEY_PLACEHOLDER");
      // The label shows the two converted values separated by a blank line, because "\n\n" breaks
      // the label text into two paragraphs.
      label.Text = j2cs.ibq41n.a(registrationName) + "\n\n" + j2cs.ibq41n.a(licenseKey);
      label.Dock = System.Windows.Forms.DockStyle.Fill;
      aboutForm.Size = new System.Drawing.Size(350, 140);
      aboutForm.Controls.Add(label);
      aboutForm.ShowInTaskbar = false;
      System.Windows.Forms.Panel bottomPanel = new System.Windows.Forms.Panel();
      System.Windows.Forms.Button okButton = new System.Windows.Forms.Button();
      bottomPanel.Dock = System.Windows.Forms.DockStyle.Bottom;
      bottomPanel.Size = new System.Drawing.Size(24, 24);

      bottomPanel.Controls.Add(okButton);
      okButton.Text = "OK";
      // Closing depends on aboutForm_OK walking up from the button, so the button must stay inside
      // bottomPanel and bottomPanel must stay inside aboutForm.
      okButton.Click += new System.EventHandler(aboutForm_OK);
      okButton.Dock = System.Windows.Forms.DockStyle.Right;
      aboutForm.Controls.Add(bottomPanel);

      aboutForm.ShowDialog();

      // The incoming value is returned as is, so opening this editor never changes the property.
      return value;
    }

    /// <summary>
    /// The sender is okButton, its Parent is bottomPanel, and that panel's Parent is aboutForm.
    /// Disposing the form closes it and lets ShowDialog in EditValue return. If the control nesting
    /// changed, a different control would be disposed.
    /// </summary>
    void aboutForm_OK(object sender, System.EventArgs e){
        Control panel = ((Control) sender).Parent;
        panel.Parent.Dispose();
    }

    public override System.Drawing.Design.UITypeEditorEditStyle GetEditStyle(System.ComponentModel.ITypeDescriptorContext context) {
      return System.Drawing.Design.UITypeEditorEditStyle.Modal;
    }
  }

#pragma warning restore CS1591
