/*
 * Provides the property-grid editor for Estimate.About. GetEditStyle reports a modal style, so the
 * grid shows a button that calls EditValue. EditValue opens IBizQBEstimateProductInfoForm. Because
 * GetPaintValueSupported returns true, the grid also calls PaintValue to draw a fixed logo in the
 * small box beside the value.
 */
using System;
using System.ComponentModel;
using System.ComponentModel.Design;
using System.Drawing;
using System.Drawing.Design;
using System.Windows.Forms;
using System.Security.Permissions;

namespace nsoftware.IBizQB {
  /// <summary>
  /// InheritanceDemand requires any subclass to hold full trust. The Demand on the overrides below
  /// checks every caller on the stack at run time. The LinkDemand on PaintValue checks only its
  /// immediate caller, when that caller is compiled.
  /// </summary>
  [PermissionSetAttribute(SecurityAction.InheritanceDemand, Name="FullTrust")]
  public class AboutEstimateTypeEditor : System.Drawing.Design.UITypeEditor{
    [PermissionSetAttribute(SecurityAction.Demand,Name="FullTrust")]
    public override bool GetPaintValueSupported(ITypeDescriptorContext context) {
      return true;
    }

    [PermissionSetAttribute(SecurityAction.Demand,Name="FullTrust")]
    public override object EditValue(ITypeDescriptorContext context, IServiceProvider provider, object value) {
      IBizQBEstimateProductInfoForm editorForm = new IBizQBEstimateProductInfoForm(value);
      // The incoming value is handed to the form, and whatever ShowDialog(null) returns becomes
      // the edited value. About's setter discards any assignment, so closing the dialog changes no
      // component state.
      return editorForm.ShowDialog(null);
    }  

    [PermissionSetAttribute(SecurityAction.Demand,Name="FullTrust")]
    public override UITypeEditorEditStyle GetEditStyle(ITypeDescriptorContext context){
      return UITypeEditorEditStyle.Modal;
    }

    [PermissionSetAttribute(SecurityAction.LinkDemand,Name="FullTrust")]
    public override void PaintValue(PaintValueEventArgs pe) {
      StringFormat strFormat = new StringFormat();
      Font font = new Font("Verdana", 8);

      SolidBrush fontBrush = new SolidBrush( Color.FromArgb(41, 41, 91));
      strFormat.Alignment = StringAlignment.Center;
      strFormat.LineAlignment = StringAlignment.Center;

      // Coordinates are absolute, not offset from pe.Bounds. Later fills cover earlier ones:
      // background, then the lower outline and its corner triangle, then the upper outline and its
      // triangle, and finally the two strings.
      pe.Graphics.FillRectangle(new SolidBrush(Color.White), pe.Bounds);

      pe.Graphics.FillPolygon(new SolidBrush(Color.FromArgb(201, 201, 201)),
                              new PointF[] {
                                new Point(0,13),new Point(0,32),new Point(16,49),new Point(34,49),
                                new Point(34,40),new Point(25,49),new Point(16,49),new Point(3,36),
                                new Point(3,13)
                             });

      pe.Graphics.FillPolygon(new SolidBrush(Color.FromArgb(241, 241, 241)),
                              new PointF[] {
                                new Point(34,40),new Point(26,49),new Point(34,49)
                             });

      pe.Graphics.FillPolygon(new SolidBrush(Color.FromArgb(41, 41, 91)),
                              new PointF[] {
                                new Point(0,0),new Point(0,19),new Point(16,35),new Point(34,35),
                                new Point(34,26),new Point(25,35),new Point(16,35),new Point(3,22),
                                new Point(3,0)
                             });

      pe.Graphics.FillPolygon(new SolidBrush(Color.FromArgb(240, 240, 240)),
                              new PointF[] {
                                new Point(34,26),new Point(26,35),new Point(34,35)
                             });

      // With both alignments set to Center, each string is centered on its point. Both labels
      // therefore share the axis x = 17, half of the 34-pixel outline width.
      pe.Graphics.DrawString("net", new Font("Verdana", 11), fontBrush, 17, 13, strFormat);
      pe.Graphics.DrawString("Software", font, new SolidBrush(Color.FromArgb(121, 121, 121)), 17, 32, strFormat);
    }
  }
}
