/*
 * Wraps three ActiveX controls, an editor, a previewer and a commander, in Windows Forms hosts so
 * a .NET form can place and drive them. Each host passes its class ID to AxHost. When AxHost calls
 * AttachInterfaces, the host casts the live control to its COM interface and keeps it in a private
 * ocx field. Nearly every property and method then forwards to that field, and most throw
 * InvalidActiveXStateException while it is null. AxTeeCommander also links the control's event
 * interface to an event multicaster, which calls back into the host to raise OnEditedChart.
 * DetachSink undoes that link.
 */
using System; 
using System.Drawing; 
using System.Runtime.InteropServices; 
using System.Windows.Forms; 
using System.ComponentModel; 
using System.Security.Permissions; 
namespace AxTeeChart { 

 // Class for AxTeeEditor 

[DesignTimeVisible(true)] 
[ClsidAttribute("{b6c10530-fb89-11d4-93c9-006008a7eed4}")] 
public class AxTeeEditor : System.Windows.Forms.AxHost {
 /// <summary>
 /// Typed COM interface of the hosted editor. It stays null until AttachInterfaces succeeds, and
 /// every member below checks it before forwarding.
 /// </summary>
 private TeeChart.ITeeEditor ocx; 
 public AxTeeEditor() 
 : base("b6c10530-fb89-11d4-93c9-006008a7eed4") {
 // Registers AboutBox as the handler AxHost uses for its About box. That method throws if the
 // control has not been attached yet.
 SetAboutBoxDelegate(new System.Windows.Forms.AxHost.AboutBoxDelegate(AboutBox)); 
 } 


// Property Chart 

 /// <include file='doc\AxTeeEditor_iTeeEditor.cs.doc' path='//property[@name="Chart"]/*' />

[System.ComponentModel.Browsable(false)] 
[System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)] 
[DispId(44)] 
public virtual TeeChart.TChart Chart { set {
 // Write-only: with no getter, a chart assigned here cannot be read back through this wrapper. The
 // null check throws rather than silently dropping the value.
 if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Chart", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet); 
   ocx.Chart = value; } 
 }


// Property ChartLink 

 /// <include file='doc\AxTeeEditor_iTeeEditor.cs.doc' path='//property[@name="ChartLink"]/*' />

[System.ComponentModel.Browsable(false)] 
[System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)] 
[DispId(1)] 
public virtual int ChartLink { set {
 if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ChartLink", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet); 
   // ChartLink is write-only too, and the integer goes to the control unchanged.
   ocx.ChartLink = value; } 
 }


// Property EditorTitle 

 /// <include file='doc\AxTeeEditor_iTeeEditor.cs.doc' path='//property[@name="EditorTitle"]/*' />

[System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)] 
[DispId(2)] 
public virtual string EditorTitle { get {
 // Getter and setter check ocx separately. The ActiveXInvokeKind passed to the exception records
 // whether a get or a set was attempted.
 if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("EditorTitle", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet); 
   return  ocx.EditorTitle;
 } 
 set {
 if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("EditorTitle", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet); 
   ocx.EditorTitle = value; } 
 }


// Property DefaultPage 

 /// <include file='doc\AxTeeEditor_iTeeEditor.cs.doc' path='//property[@name="DefaultPage"]/*' />

[System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)] 
[DispId(3)] 
public virtual TeeChart.ETeeEditorPage DefaultPage { get {
 if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DefaultPage", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet); 
   // The control's enum value is returned as is, with no translation.
   return  ocx.DefaultPage;
 } 
 set {
 if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DefaultPage", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet); 
   ocx.DefaultPage = value; } 
 }


// Property AutoRepaint 

 /// <include file='doc\AxTeeEditor_iTeeEditor.cs.doc' path='//property[@name="AutoRepaint"]/*' />

[System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)] 
[DispId(5)] 
public virtual bool AutoRepaint { get {
 if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AutoRepaint", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet); 
   // Plain pass-through of the control's flag. The wrapper caches nothing, so each read asks the
   // control again.
   return  ocx.AutoRepaint;
 } 
 set {
 if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AutoRepaint", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet); 
   ocx.AutoRepaint = value; } 
 }


// Property ShowPages 

 /// <include file='doc\AxTeeEditor_iTeeEditor.cs.doc' path='//property[@name="ShowPages"]/*' />

[System.ComponentModel.Browsable(false)] 
[System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)] 
[DispId(6)] 
public virtual TeeChart.ITeeEditorShowPages ShowPages { get {
 // Read-only. The wrapper returns whatever object the control hands back and keeps no reference to
 // it itself.
 if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ShowPages", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet); 
   return  ocx.ShowPages;
 } 
 }


// Property EditorLink 

 /// <include file='doc\AxTeeEditor_iTeeEditor.cs.doc' path='//property[@name="EditorLink"]/*' />

[System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)] 
[DispId(8)] 
public virtual int EditorLink { get {
 if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("EditorLink", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet); 
   // EditorLink is read-only here, whereas ChartLink above is write-only.
   return  ocx.EditorLink;
 } 
 }


// Property Options 

 /// <include file='doc\AxTeeEditor_iTeeEditor.cs.doc' path='//property[@name="Options"]/*' />

[System.ComponentModel.Browsable(false)] 
[System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)] 
[DispId(7)] 
public virtual TeeChart.ITeeEditorOptions Options { get {
 if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Options", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet); 
   return  ocx.Options;
 } 
 }




// Method AboutBox 

 /// <include file='doc\AxTeeEditor_iTeeEditor.cs.doc' path='//method[@name="AboutBox"]/*' />

public virtual void AboutBox() {
 // Forwards to the control's own AboutBox. It is also reached through the delegate registered in
 // the constructor.
 if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AboutBox", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke); 
   ocx.AboutBox();
 } 



// Method ShowEditor 

 /// <include file='doc\AxTeeEditor_iTeeEditor.cs.doc' path='//method[@name="ShowEditor"]/*' />

public virtual void ShowEditor() {
 if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ShowEditor", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke); 
   // Calls straight into the control. Like the other members, it fails with
   // InvalidActiveXStateException before attachment.
   ocx.ShowEditor();
 } 


 /// <summary>
 /// AxHost calls this once the control instance exists, and the cast result becomes ocx. Any
 /// exception, including a failed cast, is swallowed and leaves ocx null. The failure then surfaces
 /// only later, as InvalidActiveXStateException from the first member used.
 /// </summary>
 protected override void AttachInterfaces() {
 try {
 // GetOcx returns the raw control object, and the cast selects the ITeeEditor interface all
 // forwarding goes through.
 this.ocx = (TeeChart.ITeeEditor)GetOcx(); 
   }catch (System.Exception ){} 
  } 
 } 

 // Class for AxTeePreviewer 

[DesignTimeVisible(true)] 
[ClsidAttribute("{b6c10531-fb89-11d4-93c9-006008a7eed4}")] 
public class AxTeePreviewer : System.Windows.Forms.AxHost {
 /// <summary>
 /// Typed COM interface of the hosted previewer. It follows the same null-until-attached rule as
 /// the editor's field.
 /// </summary>
 private TeeChart.ITeePreviewer ocx; 
 public AxTeePreviewer() 
 : base("b6c10531-fb89-11d4-93c9-006008a7eed4") {
 // Same About box hookup as the editor host, bound to this class's own AboutBox.
 SetAboutBoxDelegate(new System.Windows.Forms.AxHost.AboutBoxDelegate(AboutBox)); 
 } 


// Property Chart 

 /// <include file='doc\AxTeePreviewer_iTeePreviewer.cs.doc' path='//property[@name="Chart"]/*' />

[System.ComponentModel.Browsable(false)] 
[System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)] 
[DispId(44)] 
public virtual TeeChart.TChart Chart { set {
 // Write-only chart assignment, forwarded only once the previewer is attached.
 if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Chart", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet); 
   ocx.Chart = value; } 
 }


// Property ChartLink 

 /// <include file='doc\AxTeePreviewer_iTeePreviewer.cs.doc' path='//property[@name="ChartLink"]/*' />

[System.ComponentModel.Browsable(false)] 
[System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)] 
[DispId(1)] 
public virtual int ChartLink { set {
 if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ChartLink", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet); 
   ocx.ChartLink = value; } 
 }


// Property PreviewTitle 

 /// <include file='doc\AxTeePreviewer_iTeePreviewer.cs.doc' path='//property[@name="PreviewTitle"]/*' />

[System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)] 
[DispId(2)] 
public virtual string PreviewTitle { get {
 // Read and write both go to the control, and nothing is stored in the wrapper.
 if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PreviewTitle", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet); 
   return  ocx.PreviewTitle;
 } 
 set {
 if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PreviewTitle", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet); 
   ocx.PreviewTitle = value; } 
 }



// Property PaperColor 

 /// <include file='doc\AxTeePreviewer_iTeePreviewer.cs.doc' path='//property[@name="PaperColor"]/*' />

 [ComAliasName("System.UInt32")]
[System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)] 
[DispId(4)] 
public virtual Color PaperColor { get {
 // The control holds an OLE color, marked as a UInt32 by ComAliasName, and GetColorFromOleColor
 // turns it into a System.Drawing.Color.
 if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PaperColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet); 
   return System.Windows.Forms.AxHost.GetColorFromOleColor(ocx.PaperColor);
 } 
 set {
 if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PaperColor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet); 
   // Converts the other way before storing. For example, Color.Red goes out as 255, because an OLE
   // color keeps red in its lowest byte.
   ocx.PaperColor = System.Windows.Forms.AxHost.GetOleColorFromColor(value); } 
 }



// Property PreviewerLink 

 /// <include file='doc\AxTeePreviewer_iTeePreviewer.cs.doc' path='//property[@name="PreviewerLink"]/*' />

[System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)] 
[DispId(5)] 
public virtual int PreviewerLink { get {
 // Read-only on the previewer, while the commander exposes a write-only property of the same name.
 if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PreviewerLink", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet); 
   return  ocx.PreviewerLink;
 } 
 }


// Property Maximized 

 /// <include file='doc\AxTeePreviewer_iTeePreviewer.cs.doc' path='//property[@name="Maximized"]/*' />

[System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)] 
[DispId(6)] 
public virtual bool Maximized { get {
 // Passes the control's flag through unchanged on every read.
 if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Maximized", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet); 
   return  ocx.Maximized;
 } 
 set {
 if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Maximized", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet); 
   ocx.Maximized = value; } 
 }


// Property Options 

 /// <include file='doc\AxTeePreviewer_iTeePreviewer.cs.doc' path='//property[@name="Options"]/*' />

[System.ComponentModel.Browsable(false)] 
[System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)] 
[DispId(7)] 
public virtual TeeChart.ITeePreviewerOptions Options { get {
 // Read-only. The returned options object comes from the control, and changes to it are not routed
 // through this wrapper.
 if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Options", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet); 
   return  ocx.Options;
 } 
 }




// Method AboutBox 

 /// <include file='doc\AxTeePreviewer_iTeePreviewer.cs.doc' path='//method[@name="AboutBox"]/*' />

public virtual void AboutBox() {
 // Forwards to the previewer's About box. It also serves as the delegate registered in the
 // constructor.
 if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AboutBox", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke); 
   ocx.AboutBox();
 } 



// Method ShowPreview 

 /// <include file='doc\AxTeePreviewer_iTeePreviewer.cs.doc' path='//method[@name="ShowPreview"]/*' />

public virtual void ShowPreview() {
 // Asks the control to show its preview, and throws before attachment like the other members.
 if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ShowPreview", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke); 
   ocx.ShowPreview();
 } 


 /// <summary>
 /// Same attach pattern as the editor host: any exception leaves ocx null, and the failure shows up
 /// later on first use.
 /// </summary>
 protected override void AttachInterfaces() {
 try {
 this.ocx = (TeeChart.ITeePreviewer)GetOcx(); 
   }catch (System.Exception ){} 
  } 
 } 

 // Class for AxTeeCommander 

[DefaultEvent("OnEditedChart")]
[DesignTimeVisible(true)] 
[ClsidAttribute("{b6c10532-fb89-11d4-93c9-006008a7eed4}")] 
public class AxTeeCommander : System.Windows.Forms.AxHost {
/// <summary>
/// Object that receives the control's COM events. CreateSink creates it, and it holds a reference
/// back to this host.
/// </summary>
private AxTeeCommanderEventMulticaster eventMulticaster;
/// <summary>
/// Connection between the control and eventMulticaster. DetachSink calls Disconnect on it.
/// </summary>
private System.Windows.Forms.AxHost.ConnectionPointCookie cookie;

 /// <summary>
 /// Typed COM interface of the hosted commander. CreateSink also uses it as the event source, so it
 /// must be set before events can be wired.
 /// </summary>
 private TeeChart.ITeeCommander ocx; 
 public AxTeeCommander() 
 : base("b6c10532-fb89-11d4-93c9-006008a7eed4") {
 // Same About box hookup as the other two hosts.
 SetAboutBoxDelegate(new System.Windows.Forms.AxHost.AboutBoxDelegate(AboutBox)); 
 } 


// Property Chart 

 /// <include file='doc\AxTeeCommander_iTeeCommander.cs.doc' path='//property[@name="Chart"]/*' />

[System.ComponentModel.Browsable(false)] 
[System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)] 
[DispId(44)] 
public virtual TeeChart.TChart Chart { set {
 // Write-only chart assignment, with the same null check as the other hosts.
 if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Chart", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet); 
   ocx.Chart = value; } 
 }


// Property ChartLink 

 /// <include file='doc\AxTeeCommander_iTeeCommander.cs.doc' path='//property[@name="ChartLink"]/*' />

[System.ComponentModel.Browsable(false)] 
[System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)] 
[DispId(1)] 
public virtual int ChartLink { set {
 if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ChartLink", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet); 
   ocx.ChartLink = value; } 
 }


// Property LabelValues 

 /// <include file='doc\AxTeeCommander_iTeeCommander.cs.doc' path='//property[@name="LabelValues"]/*' />

[System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)] 
[DispId(2)] 
public virtual bool LabelValues { get {
 // Boolean pass-through in both directions.
 if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LabelValues", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet); 
   return  ocx.LabelValues;
 } 
 set {
 if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LabelValues", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet); 
   ocx.LabelValues = value; } 
 }



// Property Color 

 /// <include file='doc\AxTeeCommander_iTeeCommander.cs.doc' path='//property[@name="Color"]/*' />

 [ComAliasName("System.UInt32")]
[System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)] 
[DispId(-501)] 
public virtual Color Color { get {
 // DispId -501 is the standard OLE dispatch ID for back color. The value is converted from OLE
 // form on the way out, as with PaperColor.
 if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Color", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet); 
   return System.Windows.Forms.AxHost.GetColorFromOleColor(ocx.Color);
 } 
 set {
 if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Color", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet); 
   ocx.Color = System.Windows.Forms.AxHost.GetOleColorFromColor(value); } 
 }



// Property Enabled 

 /// <include file='doc\AxTeeCommander_iTeeCommander.cs.doc' path='//property[@name="Enabled"]/*' />

[System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)] 
[DispId(-514)] 
[System.ComponentModel.Browsable(true)]
public override bool Enabled { get {
 // Unlike the other members, this never throws: it asks the control only when ocx exists and
 // AxHost's PropsValid reports the properties usable. Otherwise it falls back to the Windows Forms
 // Enabled state.
 if (ocx != null && this.PropsValid())
   return ocx.Enabled;
 else
   return base.Enabled;
 } 
 set {
 // The base state is set first, so the Windows Forms side changes even before the control exists.
 base.Enabled = value; 
   // The control is updated only when attached. Before attachment the value lives only in
   // base.Enabled.
   if (ocx != null)
     ocx.Enabled = value;
 } 
 }


// Property Editor 

 /// <include file='doc\AxTeeCommander_iTeeCommander.cs.doc' path='//property[@name="Editor"]/*' />

[System.ComponentModel.Browsable(false)] 
[System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)] 
[DispId(3)] 
public virtual TeeChart.TeeEditor Editor { set {
 // Takes the editor's COM interface. A value obtained from an attached AxTeeEditor's control is of
 // that type.
 if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Editor", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet); 
   ocx.Editor = value; } 
 }


// Property Previewer 

 /// <include file='doc\AxTeeCommander_iTeeCommander.cs.doc' path='//property[@name="Previewer"]/*' />

[System.ComponentModel.Browsable(false)] 
[System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)] 
[DispId(4)] 
public virtual TeeChart.TeePreviewer Previewer { set {
 if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Previewer", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet); 
   // Takes the previewer's COM interface, write-only like Editor.
   ocx.Previewer = value; } 
 }


// Property EditorLink 

 /// <include file='doc\AxTeeCommander_iTeeCommander.cs.doc' path='//property[@name="EditorLink"]/*' />

[System.ComponentModel.Browsable(false)] 
[System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)] 
[DispId(5)] 
public virtual int EditorLink { set {
 // Write-only integer link, forwarded unchanged.
 if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("EditorLink", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet); 
   ocx.EditorLink = value; } 
 }


// Property PreviewerLink 

 /// <include file='doc\AxTeeCommander_iTeeCommander.cs.doc' path='//property[@name="PreviewerLink"]/*' />

[System.ComponentModel.Browsable(false)] 
[System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)] 
[DispId(6)] 
public virtual int PreviewerLink { set {
 // Write-only here, unlike the read-only PreviewerLink on AxTeePreviewer.
 if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PreviewerLink", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet); 
   ocx.PreviewerLink = value; } 
 }


// Property Vertical 

 /// <include file='doc\AxTeeCommander_iTeeCommander.cs.doc' path='//property[@name="Vertical"]/*' />

[System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)] 
[DispId(7)] 
public virtual bool Vertical { get {
 // Boolean pass-through in both directions.
 if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Vertical", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet); 
   return  ocx.Vertical;
 } 
 set {
 if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Vertical", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet); 
   ocx.Vertical = value; } 
 }


// Property CtlControls 

 /// <include file='doc\AxTeeCommander_iTeeCommander.cs.doc' path='//property[@name="Controls"]/*' />

[System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)] 
[DispId(9)] 
public virtual object CtlControls { get {
 // Forwards to the control's Controls member under a different name, because a property named
 // Controls here would hide the inherited Control.Controls.
 if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CtlControls", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet); 
   return  ocx.Controls;
 } 
 set {
 if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CtlControls", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet); 
   ocx.Controls = value; } 
 }


// Property Buttons 

 /// <include file='doc\AxTeeCommander_iTeeCommander.cs.doc' path='//property[@name="Buttons"]/*' />

[System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)] 
[DispId(8)] 
public virtual object Buttons { get {
 // Typed only as object, so callers must know the control's expected shape for this value.
 if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Buttons", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet); 
   return  ocx.Buttons;
 }
 set {
 if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Buttons", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet); 
   ocx.Buttons = value;
 }
 }


/// <summary>
/// Backing delegate for OnEditedChart. It is null while no handler is subscribed.
/// </summary>
private System.EventHandler editedChartHandler = null;
// thread safe version
public event System.EventHandler OnEditedChart {
 // Synchronized locks on this instance, so concurrent add and remove calls do not lose updates to
 // the shared delegate field.
 [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
 add
 {
 // Delegate combination builds a new delegate and stores it back in the field.
 editedChartHandler += value;
 }
 [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
 remove
 {
 // Removing a handler that was never added leaves the field unchanged.
 editedChartHandler -= value;
 }
 }


// Method AboutBox 

 /// <include file='doc\AxTeeCommander_iTeeCommander.cs.doc' path='//method[@name="AboutBox"]/*' />

public virtual void AboutBox() {
 // Forwards to the commander's About box, and throws before attachment.
 if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AboutBox", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke); 
   ocx.AboutBox();
 } 


 /// <summary>
 /// Builds the multicaster, which implements ITeeCommanderEvents. It then asks
 /// ConnectionPointCookie to subscribe it to the control's connection point for that interface.
 /// This reads ocx, so it depends on AttachInterfaces having run. Any failure is swallowed, and
 /// OnEditedChart then simply never fires.
 /// </summary>
 protected override void CreateSink() {
 	 try {
 eventMulticaster = new AxTeeCommanderEventMulticaster(this);
  // The typeof argument selects which connection point on the control is used.
  cookie = new System.Windows.Forms.AxHost.ConnectionPointCookie(ocx, eventMulticaster, typeof(TeeChart.ITeeCommanderEvents)); 
   }catch ( System.Exception ){} 
} 

  /// <summary>
  /// Ends the subscription made in CreateSink. If CreateSink never set cookie, the resulting
  /// exception is swallowed here as well.
  /// </summary>
  protected override void DetachSink() {
 	  try {
 cookie.Disconnect(); 
   }catch (System.Exception ){} 
  } 


 /// <summary>
 /// Same attach pattern as the other hosts, casting to ITeeCommander. A failure leaves ocx null for
 /// every member and for CreateSink.
 /// </summary>
 protected override void AttachInterfaces() {
  	 try {
 this.ocx = (TeeChart.ITeeCommander)GetOcx(); 
   }catch (System.Exception ){} 
  } 

 
 // AxTeeCommanderEventMulticaster event wrappers
 internal void RaiseOnOnEditedChart(object sender, System.EventArgs e)
 {
   // With no subscribers the field is null and nothing is raised. The sender is whatever the
   // multicaster passes, which is the host itself.
   if(editedChartHandler != null)
     editedChartHandler(sender, e);
 }

} 

  /// <summary>
  /// With ClassInterfaceType.None, COM sees only the implemented ITeeCommanderEvents interface and
  /// no generated class interface.
  /// </summary>
  [ClassInterface(ClassInterfaceType.None)] 
public class AxTeeCommanderEventMulticaster: TeeChart.ITeeCommanderEvents {
 /// <summary>
 /// Host whose RaiseOnOnEditedChart is called for each event from the control.
 /// </summary>
 private AxTeeCommander parent;
 public AxTeeCommanderEventMulticaster(AxTeeCommander parent) {
 // Stored so events can be sent back to the host that created this multicaster in CreateSink.
 this.parent = parent; 
} 



 // OnEditedChart 
public virtual void OnEditedChart() {
		// The control's event carries no arguments, so an empty EventArgs is built for the .NET
		// handlers.
		System.EventArgs e = new System.EventArgs();
		// Passes the host as sender, so handlers see the AxTeeCommander on their form rather than
		// this internal multicaster.
		parent.RaiseOnOnEditedChart(this.parent, e);
	}
 

 }
 } 
