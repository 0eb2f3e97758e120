/*
 * A design-time editor that, when opened on a property of a selected instance, obtains a string
 * and passes it to a dialog it shows, plus three event-argument classes carrying error, status and
 * warning details. GetEditStyle reports Modal only when a context with an instance exists, and
 * that is what makes the designer call EditValue. The event-argument classes expose read-only
 * properties over internal fields, so only code inside the assembly can set them.
 */
using System.ComponentModel;
using System.Runtime.InteropServices;
using System.Runtime;
using nsoftware.core;
using nsoftware.core.j2cs;
using System;

namespace nsoftware.IBizQB
{
  #region AboutCreditmemoTypeEditor Class

  [ComVisible(false)]
  public class AboutCreditmemoTypeEditor : System.Drawing.Design.UITypeEditor
  {
    public override object EditValue(ITypeDescriptorContext context, IServiceProvider provider, Object value) 
    {
      // sCode starts at zero and is passed by reference, so a nonzero value afterwards selects the
      // fallback lookup below.
      int sCode = 0;
      string key = null;
      // Any exception is swallowed, leaving key and sCode as they stood before the failure.
      try {
        key = ibq41dh.a(35, null, ref sCode, ref key, false);
      } catch (Exception) {}

      if (sCode != 0) {
        key = ibq41dh.a(sCode);
      }
      ibq41a0 licform = new ibq41a0(key);
      licform.ShowDialog();
      // The dialog's result is ignored, and the edited property always receives an empty string.
      return "";
    }

    public override System.Drawing.Design.UITypeEditorEditStyle GetEditStyle(ITypeDescriptorContext context) {
      if (context != null && context.Instance != null) {
        return System.Drawing.Design.UITypeEditorEditStyle.Modal;
      } else {
        // With no context or no instance, the base editor's style applies instead of Modal.
        return base.GetEditStyle(context);
      }
    }
  }

  #endregion

      #region IBizQBCustomerErrorEventArgs Class

      public class CustomerErrorEventArgs : EventArgs
      {
        internal     int _ErrorCode;
        public int ErrorCode{
          get {return _ErrorCode;}
        }
        internal     string _Description;
        public string Description{
          get {return _Description;}
        }
      
        public CustomerErrorEventArgs()
        {
        }
      }

      #endregion

      #region IBizQBCustomerStatusEventArgs Class

      public class CustomerStatusEventArgs : EventArgs
      {
        internal     string _Message;
        public string Message{
          get {return _Message;}
        }
      
        public CustomerStatusEventArgs()
        {
        }
      }

      #endregion

      #region IBizQBCustomerWarningEventArgs Class

      public class CustomerWarningEventArgs : EventArgs
      {
        internal     int _Code;
        public int Code{
          get {return _Code;}
        }
        internal     string _Description;
        public string Description{
          get {return _Description;}
        }
      
        public CustomerWarningEventArgs()
        {
        }
      }

      #endregion
}
