/*
 * Hosts a COM camera control in a Windows Forms AxHost, so managed code can call its methods, read
 * and write its properties and subscribe to its events. AxHost creates the native control from the
 * class id. AttachInterfaces then casts that control to CyveZo.ICalreviaDCAM and keeps it in ocx,
 * and CreateSink connects an event sink to the control's connection point. Nearly every public
 * member checks ocx first and throws InvalidActiveXStateException while it is null, so calls only
 * work once the native control exists. The BackColor, Enabled and Font overrides fall back to the
 * base Control instead of throwing. Shorter overloads fill in fixed default arguments and then
 * make the same COM call as the full overload, and the internal RaiseOn methods at the end fire
 * this class's public events.
 */
using System;
using System.Runtime.InteropServices;
using System.ComponentModel;
using System.Windows.Forms;
using System.Drawing;
using System.Drawing.Design;
using System.Reflection;
using System.Runtime.CompilerServices;

namespace AxCyveZo
{

    /// <summary>
    /// The class id in this attribute is the same string the constructor passes to the base class,
    /// and AxHost uses it to create the native control. DefaultEvent makes FrameAcquired the event
    /// the designer wires up when the control is double-clicked. DesignTimeVisible lets the control
    /// appear on a design surface.
    /// </summary>
    [AxHost.ClsidAttribute("{6e4688a6-4fce-40ff-9d27-8ac603c7bf43}")]
    [DesignTimeVisible(true)]
    [DefaultEvent("FrameAcquired")]
    public class AxCalreviaDCAM : AxHost
    {
        /// <summary>
        /// Typed reference to the native control. Only AttachInterfaces assigns it, so it stays
        /// null until AxHost has created the control, and it also stays null if the cast there
        /// throws. Each wrapper below tests it before use, so a null ocx turns into
        /// InvalidActiveXStateException instead of a NullReferenceException.
        /// </summary>
        private CyveZo.ICalreviaDCAM ocx = null;
        /// <summary>
        /// Sink object built in CreateSink with a reference back to this wrapper. It is the object
        /// handed to the connection point together with the _ICalreviaDCAMEvents interface type.
        /// </summary>
        private AxCalreviaDCAMEventMulticaster eventMulticaster;
        /// <summary>
        /// Handle for the connection made in CreateSink, and DetachSink disconnects through it. It
        /// is null until the ConnectionPointCookie constructor in CreateSink returns without
        /// throwing.
        /// </summary>
        private AxHost.ConnectionPointCookie cookie;

        /// <summary>
        /// Passes the class id, without braces, to AxHost so it can create the native control. It
        /// also registers AboutBox as the about-box delegate. That delegate calls into ocx, so it
        /// throws InvalidActiveXStateException if it is invoked before the native control exists.
        /// </summary>
        public AxCalreviaDCAM() : base("6e4688a6-4fce-40ff-9d27-8ac603c7bf43") { SetAboutBoxDelegate(new AboutBoxDelegate(AboutBox)); }

        #region "Delegate hooks and Arg Classes for Events"

        /// <summary>
        /// Events typed as EventHandler carry no data beyond the sender. The rest use the
        /// _ICalreviaDCAMEvents_* delegate types, whose argument classes carry the values for that
        /// event. Each event is fired only through its RaiseOn method below, and that method does
        /// nothing when no handler is attached.
        /// </summary>
        public event EventHandler FrameAcquired;
        public event EventHandler TimeoutEvent;
        public event EventHandler FrameDropped;
        /// <summary>
        /// The Event suffix keeps these three separate from the MouseDown, MouseUp and MouseMove
        /// events that Control already declares. A handler attached to one of these is not attached
        /// to the inherited event of similar name, and the reverse also holds.
        /// </summary>
        public event _ICalreviaDCAMEvents_MouseDownEventHandler MouseDownEvent;
        public event _ICalreviaDCAMEvents_MouseUpEventHandler MouseUpEvent;
        public event _ICalreviaDCAMEvents_MouseMoveEventHandler MouseMoveEvent;
        /// <summary>
        /// Scroll and MouseDblClick are declared here without a suffix and use their own typed
        /// argument classes. The four events after them follow the same typed pattern.
        /// </summary>
        public event _ICalreviaDCAMEvents_ScrollEventHandler Scroll;
        public event EventHandler FormatChanged;
        public event _ICalreviaDCAMEvents_MouseDblClickEventHandler MouseDblClick;
        public event EventHandler FrameAcquiredX;
        /// <summary>
        /// CameraPlugged and CameraUnplugged have their own delegate types, so their handlers
        /// receive a typed argument object instead of a plain EventArgs.
        /// </summary>
        public event _ICalreviaDCAMEvents_CameraPluggedEventHandler CameraPlugged;
        public event _ICalreviaDCAMEvents_CameraUnpluggedEventHandler CameraUnplugged;
        public event _ICalreviaDCAMEvents_FrameLoadedEventHandler FrameLoaded;
        public event _ICalreviaDCAMEvents_FrameRecordedEventHandler FrameRecorded;
        /// <summary>
        /// CaptureCompleted and PlayCompleted, like FrameLoaded and FrameRecorded above, receive
        /// typed arguments. RawFrameAcquired and FrameReady below carry plain EventArgs.
        /// </summary>
        public event _ICalreviaDCAMEvents_CaptureCompletedEventHandler CaptureCompleted;
        public event _ICalreviaDCAMEvents_PlayCompletedEventHandler PlayCompleted;
        public event EventHandler RawFrameAcquired;
        public event EventHandler FrameReady;
        #endregion

        #region "Method delegates"

        /// <summary>
        /// The short overload forwards a fixed opacity of 100, while the overload below passes the
        /// caller's opacity through unchanged. Every method in this region opens with the same ocx
        /// check. A call made before the native control exists therefore throws
        /// InvalidActiveXStateException carrying the method name and
        /// ActiveXInvokeKind.MethodInvoke.
        /// </summary>
        public virtual void DrawAlphaText(Int16 x, Int16 y, String str, int red, int green, int blue) { if ((ocx == null)) throw new InvalidActiveXStateException("DrawAlphaText", ActiveXInvokeKind.MethodInvoke); ocx.DrawAlphaText(x, y, str, red, green, blue, 100); }
        public virtual void DrawAlphaText(Int16 x, Int16 y, String str, int red, int green, int blue, Int16 opacity) { if ((ocx == null)) throw new InvalidActiveXStateException("DrawAlphaText", ActiveXInvokeKind.MethodInvoke); ocx.DrawAlphaText(x, y, str, red, green, blue, opacity); }
        /// <summary>
        /// Same pattern as DrawAlphaText: this eight-argument form sends opacity 100 and the next
        /// one takes it from the caller. Coordinates, width and opacity are Int16, so callers
        /// holding int values must cast them, and values outside -32768..32767 wrap when cast
        /// unchecked.
        /// </summary>
        public virtual void DrawAlphaLine(Int16 x1, Int16 y1, Int16 x2, Int16 y2, Int16 width, int red, int green, int blue) { if ((ocx == null)) throw new InvalidActiveXStateException("DrawAlphaLine", ActiveXInvokeKind.MethodInvoke); ocx.DrawAlphaLine(x1, y1, x2, y2, width, red, green, blue, 100); }
        public virtual void DrawAlphaLine(Int16 x1, Int16 y1, Int16 x2, Int16 y2, Int16 width, int red, int green, int blue, Int16 opacity) { if ((ocx == null)) throw new InvalidActiveXStateException("DrawAlphaLine", ActiveXInvokeKind.MethodInvoke); ocx.DrawAlphaLine(x1, y1, x2, y2, width, red, green, blue, opacity); }
        /// <summary>
        /// Both overloads end in the same COM call and differ only in the last argument. For
        /// example, DrawAlphaRectangle(0, 0, 20, 10, 1, 255, 0, 0) becomes
        /// ocx.DrawAlphaRectangle(0, 0, 20, 10, 1, 255, 0, 0, 100).
        /// </summary>
        public virtual void DrawAlphaRectangle(Int16 x1, Int16 y1, Int16 x2, Int16 y2, Int16 width, int red, int green, int blue) { if ((ocx == null)) throw new InvalidActiveXStateException("DrawAlphaRectangle", ActiveXInvokeKind.MethodInvoke); ocx.DrawAlphaRectangle(x1, y1, x2, y2, width, red, green, blue, 100); }
        public virtual void DrawAlphaRectangle(Int16 x1, Int16 y1, Int16 x2, Int16 y2, Int16 width, int red, int green, int blue, Int16 opacity) { if ((ocx == null)) throw new InvalidActiveXStateException("DrawAlphaRectangle", ActiveXInvokeKind.MethodInvoke); ocx.DrawAlphaRectangle(x1, y1, x2, y2, width, red, green, blue, opacity); }
        /// <summary>
        /// Ellipse counterpart of DrawAlphaRectangle, taking the same two corner points and width.
        /// The shorter form again fixes opacity at 100.
        /// </summary>
        public virtual void DrawAlphaEllipse(Int16 x1, Int16 y1, Int16 x2, Int16 y2, Int16 width, int red, int green, int blue) { if ((ocx == null)) throw new InvalidActiveXStateException("DrawAlphaEllipse", ActiveXInvokeKind.MethodInvoke); ocx.DrawAlphaEllipse(x1, y1, x2, y2, width, red, green, blue, 100); }
        public virtual void DrawAlphaEllipse(Int16 x1, Int16 y1, Int16 x2, Int16 y2, Int16 width, int red, int green, int blue, Int16 opacity) { if ((ocx == null)) throw new InvalidActiveXStateException("DrawAlphaEllipse", ActiveXInvokeKind.MethodInvoke); ocx.DrawAlphaEllipse(x1, y1, x2, y2, width, red, green, blue, opacity); }
        /// <summary>
        /// A pixel call has no width argument. The short form appends opacity 100 after the three
        /// color values.
        /// </summary>
        public virtual void DrawAlphaPixel(Int16 x, Int16 y, int red, int green, int blue) { if ((ocx == null)) throw new InvalidActiveXStateException("DrawAlphaPixel", ActiveXInvokeKind.MethodInvoke); ocx.DrawAlphaPixel(x, y, red, green, blue, 100); }
        public virtual void DrawAlphaPixel(Int16 x, Int16 y, int red, int green, int blue, Int16 opacity) { if ((ocx == null)) throw new InvalidActiveXStateException("DrawAlphaPixel", ActiveXInvokeKind.MethodInvoke); ocx.DrawAlphaPixel(x, y, red, green, blue, opacity); }
        /// <summary>
        /// Takes no arguments and goes straight to the COM call once ocx is present.
        /// </summary>
        public virtual void DrawAlphaClear() { if ((ocx == null)) throw new InvalidActiveXStateException("DrawAlphaClear", ActiveXInvokeKind.MethodInvoke); ocx.DrawAlphaClear(); }
        /// <summary>
        /// The one-argument form passes 0 as timelapse. StartSequenceCapture(50) therefore becomes
        /// ocx.StartSequenceCapture(50, 0), while the overload below forwards any float, such as
        /// 0.5, as given.
        /// </summary>
        public virtual void StartSequenceCapture(int frames) { if ((ocx == null)) throw new InvalidActiveXStateException("StartSequenceCapture", ActiveXInvokeKind.MethodInvoke); ocx.StartSequenceCapture(frames, 0); }
        public virtual void StartSequenceCapture(int frames, float timelapse) { if ((ocx == null)) throw new InvalidActiveXStateException("StartSequenceCapture", ActiveXInvokeKind.MethodInvoke); ocx.StartSequenceCapture(frames, timelapse); }
        /// <summary>
        /// Stops what StartSequenceCapture began. Like every wrapper here it needs ocx, so calling
        /// it after the control is gone throws rather than doing nothing.
        /// </summary>
        public virtual void StopSequenceCapture() { if ((ocx == null)) throw new InvalidActiveXStateException("StopSequenceCapture", ActiveXInvokeKind.MethodInvoke); ocx.StopSequenceCapture(); }
        /// <summary>
        /// The frame count is passed unchanged. Any check on its range or on zero is left to the
        /// native control.
        /// </summary>
        public virtual void CreateSequence(int frames) { if ((ocx == null)) throw new InvalidActiveXStateException("CreateSequence", ActiveXInvokeKind.MethodInvoke); ocx.CreateSequence(frames); }
        /// <summary>
        /// The COM result is only cast to Object, with no conversion. Callers must know what
        /// runtime type the control returns for a sequence pointer and unbox it themselves.
        /// </summary>
        public virtual Object GetSequencePointer(int frame, Int16 x, Int16 y) { if ((ocx == null)) throw new InvalidActiveXStateException("GetSequencePointer", ActiveXInvokeKind.MethodInvoke); return (Object)ocx.GetSequencePointer(frame, x, y); }
        /// <summary>
        /// Returns the native int as is. The value can be used with the frame-indexed methods in
        /// this region, such as GetSequencePicture and GetSequenceTimestamp.
        /// </summary>
        public virtual int GetSequenceFrameCount() { if ((ocx == null)) throw new InvalidActiveXStateException("GetSequenceFrameCount", ActiveXInvokeKind.MethodInvoke); return ocx.GetSequenceFrameCount(); }
        /// <summary>
        /// Without a range, 0 is passed for both start and end. LoadSequence("a.avi") becomes
        /// ocx.LoadSequence("a.avi", 0, 0).
        /// </summary>
        public virtual void LoadSequence(String filepath) { if ((ocx == null)) throw new InvalidActiveXStateException("LoadSequence", ActiveXInvokeKind.MethodInvoke); ocx.LoadSequence(filepath, 0, 0); }
        public virtual void LoadSequence(String filepath, int start, int end) { if ((ocx == null)) throw new InvalidActiveXStateException("LoadSequence", ActiveXInvokeKind.MethodInvoke); ocx.LoadSequence(filepath, start, end); }
        /// <summary>
        /// The short form sends 0 for start, end and fPS. The four-argument overload below forwards
        /// all of them from the caller.
        /// </summary>
        public virtual void SaveSequence(String filepath) { if ((ocx == null)) throw new InvalidActiveXStateException("SaveSequence", ActiveXInvokeKind.MethodInvoke); ocx.SaveSequence(filepath, 0, 0, 0); }
        public virtual void SaveSequence(String filepath, int start, int end, float fPS) { if ((ocx == null)) throw new InvalidActiveXStateException("SaveSequence", ActiveXInvokeKind.MethodInvoke); ocx.SaveSequence(filepath, start, end, fPS); }
        /// <summary>
        /// GetPictureFromIPicture, a protected AxHost helper, turns the OLE picture returned by the
        /// control into a System.Drawing.Image, which is then cast to Image.
        /// </summary>
        public virtual System.Drawing.Image GetSequencePicture(int frame) { if ((ocx == null)) throw new InvalidActiveXStateException("GetSequencePicture", ActiveXInvokeKind.MethodInvoke); return (System.Drawing.Image)GetPictureFromIPicture(ocx.GetSequencePicture(frame)); }
        public virtual int GetSequencePixel(int frame, Int16 x, Int16 y) { if ((ocx == null)) throw new InvalidActiveXStateException("GetSequencePixel", ActiveXInvokeKind.MethodInvoke); return ocx.GetSequencePixel(frame, x, y); }
        /// <summary>
        /// Defaults isPointer to false. The overload below lets the caller choose, and in both
        /// cases the result is passed back as a plain Object.
        /// </summary>
        public virtual Object GetSequenceRawData(int frame) { if ((ocx == null)) throw new InvalidActiveXStateException("GetSequenceRawData", ActiveXInvokeKind.MethodInvoke); return (Object)ocx.GetSequenceRawData(frame, false); }
        public virtual Object GetSequenceRawData(int frame, bool isPointer) { if ((ocx == null)) throw new InvalidActiveXStateException("GetSequenceRawData", ActiveXInvokeKind.MethodInvoke); return (Object)ocx.GetSequenceRawData(frame, isPointer); }
        /// <summary>
        /// Takes the frame index, a start point x,y and a size sx,sy, all as Int16 except the
        /// frame, and passes them straight through. The returned Object is not converted.
        /// </summary>
        public virtual Object GetSequenceWindow(int frame, Int16 x, Int16 y, Int16 sx, Int16 sy) { if ((ocx == null)) throw new InvalidActiveXStateException("GetSequenceWindow", ActiveXInvokeKind.MethodInvoke); return (Object)ocx.GetSequenceWindow(frame, x, y, sx, sy); }
        /// <summary>
        /// The COM return value is cast to double before it reaches the caller.
        /// </summary>
        public virtual double GetSequenceTimestamp(int frame) { if ((ocx == null)) throw new InvalidActiveXStateException("GetSequenceTimestamp", ActiveXInvokeKind.MethodInvoke); return (double)ocx.GetSequenceTimestamp(frame); }
        /// <summary>
        /// The single-color overload fills green and blue with -1 and opacity with 100.
        /// DrawRectangle(10, 10, 50, 50, 2, 255) becomes ocx.DrawRectangle(10, 10, 50, 50, 2, 255,
        /// -1, -1, 100).
        /// </summary>
        public virtual void DrawRectangle(Int16 x1, Int16 y1, Int16 x2, Int16 y2, Int16 width, int red) { if ((ocx == null)) throw new InvalidActiveXStateException("DrawRectangle", ActiveXInvokeKind.MethodInvoke); ocx.DrawRectangle(x1, y1, x2, y2, width, red, -1, -1, 100); }
        public virtual void DrawRectangle(Int16 x1, Int16 y1, Int16 x2, Int16 y2, Int16 width, int red, int green, int blue, Int16 opacity) { if ((ocx == null)) throw new InvalidActiveXStateException("DrawRectangle", ActiveXInvokeKind.MethodInvoke); ocx.DrawRectangle(x1, y1, x2, y2, width, red, green, blue, opacity); }
        /// <summary>
        /// Same defaulting as DrawRectangle: one color value given, -1 for green and blue, and 100
        /// for opacity.
        /// </summary>
        public virtual void DrawEllipse(Int16 x1, Int16 y1, Int16 x2, Int16 y2, Int16 width, int red) { if ((ocx == null)) throw new InvalidActiveXStateException("DrawEllipse", ActiveXInvokeKind.MethodInvoke); ocx.DrawEllipse(x1, y1, x2, y2, width, red, -1, -1, 100); }
        public virtual void DrawEllipse(Int16 x1, Int16 y1, Int16 x2, Int16 y2, Int16 width, int red, int green, int blue, Int16 opacity) { if ((ocx == null)) throw new InvalidActiveXStateException("DrawEllipse", ActiveXInvokeKind.MethodInvoke); ocx.DrawEllipse(x1, y1, x2, y2, width, red, green, blue, opacity); }
        /// <summary>
        /// Pixel form of the same pattern. DrawPixel(3, 4, 128) becomes ocx.DrawPixel(3, 4, 128,
        /// -1, -1, 100).
        /// </summary>
        public virtual void DrawPixel(Int16 x, Int16 y, int red) { if ((ocx == null)) throw new InvalidActiveXStateException("DrawPixel", ActiveXInvokeKind.MethodInvoke); ocx.DrawPixel(x, y, red, -1, -1, 100); }
        public virtual void DrawPixel(Int16 x, Int16 y, int red, int green, int blue, Int16 opacity) { if ((ocx == null)) throw new InvalidActiveXStateException("DrawPixel", ActiveXInvokeKind.MethodInvoke); ocx.DrawPixel(x, y, red, green, blue, opacity); }
        /// <summary>
        /// With only a component given, this asks for 256 bins with step 1, so GetHistogram(0)
        /// becomes ocx.GetHistogram(0, 256, 1). The result stays an untyped Object.
        /// </summary>
        public virtual Object GetHistogram(Int16 component) { if ((ocx == null)) throw new InvalidActiveXStateException("GetHistogram", ActiveXInvokeKind.MethodInvoke); return (Object)ocx.GetHistogram(component, 256, 1); }
        public virtual Object GetHistogram(Int16 component, int bins, Int16 step) { if ((ocx == null)) throw new InvalidActiveXStateException("GetHistogram", ActiveXInvokeKind.MethodInvoke); return (Object)ocx.GetHistogram(component, bins, step); }
        /// <summary>
        /// Defaults step to 1. The overload below forwards the caller's step unchanged.
        /// </summary>
        public virtual Object GetImageStat(Int16 component) { if ((ocx == null)) throw new InvalidActiveXStateException("GetImageStat", ActiveXInvokeKind.MethodInvoke); return (Object)ocx.GetImageStat(component, 1); }
        public virtual Object GetImageStat(Int16 component, Int16 step) { if ((ocx == null)) throw new InvalidActiveXStateException("GetImageStat", ActiveXInvokeKind.MethodInvoke); return (Object)ocx.GetImageStat(component, step); }
        /// <summary>
        /// ROI coordinates are int here, unlike the Int16 drawing coordinates. The four-argument
        /// form sends 0 for l1 and l2.
        /// </summary>
        public virtual void SetROI(int x1, int y1, int x2, int y2) { if ((ocx == null)) throw new InvalidActiveXStateException("SetROI", ActiveXInvokeKind.MethodInvoke); ocx.SetROI(x1, y1, x2, y2, 0, 0); }
        public virtual void SetROI(int x1, int y1, int x2, int y2, int l1, int l2) { if ((ocx == null)) throw new InvalidActiveXStateException("SetROI", ActiveXInvokeKind.MethodInvoke); ocx.SetROI(x1, y1, x2, y2, l1, l2); }
        /// <summary>
        /// Returns the control's ROI data as an Object with no unpacking. Callers must unpack it
        /// themselves.
        /// </summary>
        public virtual Object GetROI() { if ((ocx == null)) throw new InvalidActiveXStateException("GetROI", ActiveXInvokeKind.MethodInvoke); return (Object)ocx.GetROI(); }
        /// <summary>
        /// The single-argument form asks the control to use 8 frames. SaveBkg(1) becomes
        /// ocx.SaveBkg(1, 8).
        /// </summary>
        public virtual void SaveBkg(Int16 mode) { if ((ocx == null)) throw new InvalidActiveXStateException("SaveBkg", ActiveXInvokeKind.MethodInvoke); ocx.SaveBkg(mode, 8); }
        public virtual void SaveBkg(Int16 mode, Int16 frames) { if ((ocx == null)) throw new InvalidActiveXStateException("SaveBkg", ActiveXInvokeKind.MethodInvoke); ocx.SaveBkg(mode, frames); }
        /// <summary>
        /// Calls the control's dialog method directly. Like every other call here, it only works
        /// once ocx has been assigned.
        /// </summary>
        public virtual void ShowCompressionDlg() { if ((ocx == null)) throw new InvalidActiveXStateException("ShowCompressionDlg", ActiveXInvokeKind.MethodInvoke); ocx.ShowCompressionDlg(); }
        /// <summary>
        /// The codec list comes back as an untyped Object. A name taken from it can then be given
        /// to SetCodec.
        /// </summary>
        public virtual Object GetCodecList() { if ((ocx == null)) throw new InvalidActiveXStateException("GetCodecList", ActiveXInvokeKind.MethodInvoke); return (Object)ocx.GetCodecList(); }
        /// <summary>
        /// Without quality, datarate and keyframe, 0 is sent for all three, so SetCodec(name)
        /// becomes ocx.SetCodec(name, 0, 0, 0).
        /// </summary>
        public virtual void SetCodec(String name) { if ((ocx == null)) throw new InvalidActiveXStateException("SetCodec", ActiveXInvokeKind.MethodInvoke); ocx.SetCodec(name, 0, 0, 0); }
        public virtual void SetCodec(String name, int quality, int datarate, int keyframe) { if ((ocx == null)) throw new InvalidActiveXStateException("SetCodec", ActiveXInvokeKind.MethodInvoke); ocx.SetCodec(name, quality, datarate, keyframe); }
        public virtual void ShowCodecDlg() { if ((ocx == null)) throw new InvalidActiveXStateException("ShowCodecDlg", ActiveXInvokeKind.MethodInvoke); ocx.ShowCodecDlg(); }
        /// <summary>
        /// The result is cast to String before it is returned.
        /// </summary>
        public virtual String GetCodec() { if ((ocx == null)) throw new InvalidActiveXStateException("GetCodec", ActiveXInvokeKind.MethodInvoke); return (String)ocx.GetCodec(); }
        /// <summary>
        /// GetFPS here and GetFPSAcquired below both cast the COM value to float and take no
        /// arguments.
        /// </summary>
        public virtual float GetFPS() { if ((ocx == null)) throw new InvalidActiveXStateException("GetFPS", ActiveXInvokeKind.MethodInvoke); return (float)ocx.GetFPS(); }
        public virtual float GetFPSAcquired() { if ((ocx == null)) throw new InvalidActiveXStateException("GetFPSAcquired", ActiveXInvokeKind.MethodInvoke); return (float)ocx.GetFPSAcquired(); }
        /// <summary>
        /// The timestamp is cast to double, the same type GetSequenceTimestamp returns for stored
        /// frames.
        /// </summary>
        public virtual double GetTimestamp() { if ((ocx == null)) throw new InvalidActiveXStateException("GetTimestamp", ActiveXInvokeKind.MethodInvoke); return (double)ocx.GetTimestamp(); }
        public virtual int GetBitsPerChannel() { if ((ocx == null)) throw new InvalidActiveXStateException("GetBitsPerChannel", ActiveXInvokeKind.MethodInvoke); return ocx.GetBitsPerChannel(); }
        /// <summary>
        /// Features are addressed by a string name passed through unchanged. Which names are
        /// accepted, and what happens with an unknown one, is decided by the control; the result is
        /// cast to float.
        /// </summary>
        public virtual float GetFeature(String name) { if ((ocx == null)) throw new InvalidActiveXStateException("GetFeature", ActiveXInvokeKind.MethodInvoke); return (float)ocx.GetFeature(name); }
        public virtual void SetFeature(String name, float value) { if ((ocx == null)) throw new InvalidActiveXStateException("SetFeature", ActiveXInvokeKind.MethodInvoke); ocx.SetFeature(name, value); }
        /// <summary>
        /// GetFeatureMin and GetFeatureMax take the same name key as GetFeature, and each returns a
        /// float.
        /// </summary>
        public virtual float GetFeatureMin(String name) { if ((ocx == null)) throw new InvalidActiveXStateException("GetFeatureMin", ActiveXInvokeKind.MethodInvoke); return (float)ocx.GetFeatureMin(name); }
        public virtual float GetFeatureMax(String name) { if ((ocx == null)) throw new InvalidActiveXStateException("GetFeatureMax", ActiveXInvokeKind.MethodInvoke); return (float)ocx.GetFeatureMax(name); }
        /// <summary>
        /// Takes a feature name and an inquiry string and casts the COM result to bool.
        /// GetFeatureControl below follows the same shape.
        /// </summary>
        public virtual bool GetFeatureCapability(String name, String inquiry) { if ((ocx == null)) throw new InvalidActiveXStateException("GetFeatureCapability", ActiveXInvokeKind.MethodInvoke); return (bool)ocx.GetFeatureCapability(name, inquiry); }
        public virtual bool GetFeatureControl(String name, String control) { if ((ocx == null)) throw new InvalidActiveXStateException("GetFeatureControl", ActiveXInvokeKind.MethodInvoke); return (bool)ocx.GetFeatureControl(name, control); }
        /// <summary>
        /// Sets a named control flag of a named feature to the given bool. It is the write side of
        /// GetFeatureControl.
        /// </summary>
        public virtual void SetFeatureControl(String name, String control, bool state) { if ((ocx == null)) throw new InvalidActiveXStateException("SetFeatureControl", ActiveXInvokeKind.MethodInvoke); ocx.SetFeatureControl(name, control, state); }
        /// <summary>
        /// The lookup table goes across as an untyped Object together with a channel count. GetLUT
        /// below returns one in the same untyped form.
        /// </summary>
        public virtual void SetLUT(Object lUT, Int16 channels) { if ((ocx == null)) throw new InvalidActiveXStateException("SetLUT", ActiveXInvokeKind.MethodInvoke); ocx.SetLUT(lUT, channels); }
        public virtual Object GetLUT() { if ((ocx == null)) throw new InvalidActiveXStateException("GetLUT", ActiveXInvokeKind.MethodInvoke); return (Object)ocx.GetLUT(); }
        /// <summary>
        /// With one gain given, -1 is sent for the other three. SetGains(1.5f) becomes
        /// ocx.SetGains(1.5f, -1, -1, -1).
        /// </summary>
        public virtual void SetGains(float fRedGain) { if ((ocx == null)) throw new InvalidActiveXStateException("SetGains", ActiveXInvokeKind.MethodInvoke); ocx.SetGains(fRedGain, -1, -1, -1); }
        public virtual void SetGains(float fRedGain, float fGreenGain, float fBlueGain, float fGreenGain2) { if ((ocx == null)) throw new InvalidActiveXStateException("SetGains", ActiveXInvokeKind.MethodInvoke); ocx.SetGains(fRedGain, fGreenGain, fBlueGain, fGreenGain2); }
        /// <summary>
        /// The two-argument form sends 0 for the green and blue minimum and maximum. SetLevels(10,
        /// 200) becomes ocx.SetLevels(10, 200, 0, 0, 0, 0).
        /// </summary>
        public virtual void SetLevels(Int16 minR, Int16 maxR) { if ((ocx == null)) throw new InvalidActiveXStateException("SetLevels", ActiveXInvokeKind.MethodInvoke); ocx.SetLevels(minR, maxR, 0, 0, 0, 0); }
        public virtual void SetLevels(Int16 minR, Int16 maxR, Int16 minG, Int16 maxG, Int16 minB, Int16 maxB) { if ((ocx == null)) throw new InvalidActiveXStateException("SetLevels", ActiveXInvokeKind.MethodInvoke); ocx.SetLevels(minR, maxR, minG, maxG, minB, maxB); }
        /// <summary>
        /// The levels come back as an Object with no unpacking here.
        /// </summary>
        public virtual Object GetLevels() { if ((ocx == null)) throw new InvalidActiveXStateException("GetLevels", ActiveXInvokeKind.MethodInvoke); return (Object)ocx.GetLevels(); }
        /// <summary>
        /// The path string is passed unchanged. Any error for a missing file comes from the COM
        /// call.
        /// </summary>
        public virtual void LoadImage(String filepath) { if ((ocx == null)) throw new InvalidActiveXStateException("LoadImage", ActiveXInvokeKind.MethodInvoke); ocx.LoadImage(filepath); }
        /// <summary>
        /// Takes no arguments and needs only a live ocx.
        /// </summary>
        public virtual void BusReset() { if ((ocx == null)) throw new InvalidActiveXStateException("BusReset", ActiveXInvokeKind.MethodInvoke); ocx.BusReset(); }
        /// <summary>
        /// Passes format, mode and code as Int16 and casts the reply to bool.
        /// </summary>
        public virtual bool IsVideoModeAvailable(Int16 format, Int16 mode, Int16 code) { if ((ocx == null)) throw new InvalidActiveXStateException("IsVideoModeAvailable", ActiveXInvokeKind.MethodInvoke); return (bool)ocx.IsVideoModeAvailable(format, mode, code); }
        /// <summary>
        /// GetTriggerInfo and GetF7Info return the control's data as an untyped Object.
        /// </summary>
        public virtual Object GetTriggerInfo() { if ((ocx == null)) throw new InvalidActiveXStateException("GetTriggerInfo", ActiveXInvokeKind.MethodInvoke); return (Object)ocx.GetTriggerInfo(); }
        public virtual Object GetF7Info() { if ((ocx == null)) throw new InvalidActiveXStateException("GetF7Info", ActiveXInvokeKind.MethodInvoke); return (Object)ocx.GetF7Info(); }
        /// <summary>
        /// The current picture goes through the same GetPictureFromIPicture conversion as
        /// GetSequencePicture.
        /// </summary>
        public virtual System.Drawing.Image GetPicture() { if ((ocx == null)) throw new InvalidActiveXStateException("GetPicture", ActiveXInvokeKind.MethodInvoke); return (System.Drawing.Image)GetPictureFromIPicture(ocx.GetPicture()); }
        /// <summary>
        /// Takes no arguments and goes straight to the COM call.
        /// </summary>
        public virtual void Draw() { if ((ocx == null)) throw new InvalidActiveXStateException("Draw", ActiveXInvokeKind.MethodInvoke); ocx.Draw(); }
        /// <summary>
        /// The four-point overloads of OverlayRectangle, OverlayEllipse and OverlayLine all send a
        /// width of 1. OverlayRectangle(0, 0, 9, 9) becomes ocx.OverlayRectangle(0, 0, 9, 9, 1).
        /// </summary>
        public virtual void OverlayRectangle(Int16 startX, Int16 startY, Int16 endX, Int16 endY) { if ((ocx == null)) throw new InvalidActiveXStateException("OverlayRectangle", ActiveXInvokeKind.MethodInvoke); ocx.OverlayRectangle(startX, startY, endX, endY, 1); }
        public virtual void OverlayRectangle(Int16 startX, Int16 startY, Int16 endX, Int16 endY, Int16 width) { if ((ocx == null)) throw new InvalidActiveXStateException("OverlayRectangle", ActiveXInvokeKind.MethodInvoke); ocx.OverlayRectangle(startX, startY, endX, endY, width); }
        /// <summary>
        /// Ellipse overlay with the same default width of 1 as OverlayRectangle.
        /// </summary>
        public virtual void OverlayEllipse(Int16 startX, Int16 startY, Int16 endX, Int16 endY) { if ((ocx == null)) throw new InvalidActiveXStateException("OverlayEllipse", ActiveXInvokeKind.MethodInvoke); ocx.OverlayEllipse(startX, startY, endX, endY, 1); }
        public virtual void OverlayEllipse(Int16 startX, Int16 startY, Int16 endX, Int16 endY, Int16 width) { if ((ocx == null)) throw new InvalidActiveXStateException("OverlayEllipse", ActiveXInvokeKind.MethodInvoke); ocx.OverlayEllipse(startX, startY, endX, endY, width); }
        /// <summary>
        /// Line overlay. The five-argument form below passes the caller's width through.
        /// </summary>
        public virtual void OverlayLine(Int16 startX, Int16 startY, Int16 endX, Int16 endY) { if ((ocx == null)) throw new InvalidActiveXStateException("OverlayLine", ActiveXInvokeKind.MethodInvoke); ocx.OverlayLine(startX, startY, endX, endY, 1); }
        public virtual void OverlayLine(Int16 startX, Int16 startY, Int16 endX, Int16 endY, Int16 width) { if ((ocx == null)) throw new InvalidActiveXStateException("OverlayLine", ActiveXInvokeKind.MethodInvoke); ocx.OverlayLine(startX, startY, endX, endY, width); }
        /// <summary>
        /// Only a position and the text are passed, with no color or font arguments.
        /// </summary>
        public virtual void OverlayText(Int16 x, Int16 y, String str) { if ((ocx == null)) throw new InvalidActiveXStateException("OverlayText", ActiveXInvokeKind.MethodInvoke); ocx.OverlayText(x, y, str); }
        /// <summary>
        /// Takes no arguments and is only checked against a null ocx.
        /// </summary>
        public virtual void OverlayClear() { if ((ocx == null)) throw new InvalidActiveXStateException("OverlayClear", ActiveXInvokeKind.MethodInvoke); ocx.OverlayClear(); }
        public virtual void OverlayPixel(Int16 x, Int16 y) { if ((ocx == null)) throw new InvalidActiveXStateException("OverlayPixel", ActiveXInvokeKind.MethodInvoke); ocx.OverlayPixel(x, y); }
        /// <summary>
        /// The single-value form sends 0 as the second value. SetSlopeExposure(5) becomes
        /// ocx.SetSlopeExposure(5, 0). SetSlopeReset below is defaulted the same way.
        /// </summary>
        public virtual void SetSlopeExposure(int value1) { if ((ocx == null)) throw new InvalidActiveXStateException("SetSlopeExposure", ActiveXInvokeKind.MethodInvoke); ocx.SetSlopeExposure(value1, 0); }
        public virtual void SetSlopeExposure(int value1, int value2) { if ((ocx == null)) throw new InvalidActiveXStateException("SetSlopeExposure", ActiveXInvokeKind.MethodInvoke); ocx.SetSlopeExposure(value1, value2); }
        public virtual void SetSlopeReset(int value1) { if ((ocx == null)) throw new InvalidActiveXStateException("SetSlopeReset", ActiveXInvokeKind.MethodInvoke); ocx.SetSlopeReset(value1, 0); }
        public virtual void SetSlopeReset(int value1, int value2) { if ((ocx == null)) throw new InvalidActiveXStateException("SetSlopeReset", ActiveXInvokeKind.MethodInvoke); ocx.SetSlopeReset(value1, value2); }
        /// <summary>
        /// Calls the two-parameter COM method through reflection with a boxed array holding value1
        /// and 0. For by-ref parameters, InvokeMember writes the results back into that array, so
        /// element 0 is copied back into value1 and the second output is dropped. Both local names
        /// refer to the same array.
        /// </summary>
        public virtual void GetSlopeExposure(ref int value1) { if ((ocx == null)) throw new InvalidActiveXStateException("GetSlopeExposure", ActiveXInvokeKind.MethodInvoke); object[] temp_value1 = new object[] { value1, 0 }; object[] temp_value2 = temp_value1; typeof(CyveZo.ICalreviaDCAM).InvokeMember("GetSlopeExposure", BindingFlags.InvokeMethod, null, ocx, temp_value2); value1 = ((int)temp_value2[0]); }
        /// <summary>
        /// value2 is set to 0 first because an out parameter must be assigned, and the COM
        /// signature takes it by ref. The control then overwrites both values.
        /// </summary>
        public virtual void GetSlopeExposure(ref int value1, out int value2) { if ((ocx == null)) throw new InvalidActiveXStateException("GetSlopeExposure", ActiveXInvokeKind.MethodInvoke); value2 = 0; ocx.GetSlopeExposure(ref value1, ref value2); }
        /// <summary>
        /// Reflection form matching GetSlopeExposure: it reads back only element 0 of the argument
        /// array and drops the second value.
        /// </summary>
        public virtual void GetSlopeReset(ref int value1) { if ((ocx == null)) throw new InvalidActiveXStateException("GetSlopeReset", ActiveXInvokeKind.MethodInvoke); object[] temp_value1 = new object[] { value1, 0 }; object[] temp_value2 = temp_value1; typeof(CyveZo.ICalreviaDCAM).InvokeMember("GetSlopeReset", BindingFlags.InvokeMethod, null, ocx, temp_value2); value1 = ((int)temp_value2[0]); }
        /// <summary>
        /// Zeroes the out value before passing both values by ref, the same as the two-output
        /// GetSlopeExposure.
        /// </summary>
        public virtual void GetSlopeReset(ref int value1, out int value2) { if ((ocx == null)) throw new InvalidActiveXStateException("GetSlopeReset", ActiveXInvokeKind.MethodInvoke); value2 = 0; ocx.GetSlopeReset(ref value1, ref value2); }
        /// <summary>
        /// With only a window index, this sends start 0,0 and size 100,100. SetWOI(1) becomes
        /// ocx.SetWOI(1, 0, 0, 100, 100).
        /// </summary>
        public virtual void SetWOI(Int16 window) { if ((ocx == null)) throw new InvalidActiveXStateException("SetWOI", ActiveXInvokeKind.MethodInvoke); ocx.SetWOI(window, 0, 0, 100, 100); }
        public virtual void SetWOI(Int16 window, Int16 startX, Int16 startY, Int16 width, Int16 height) { if ((ocx == null)) throw new InvalidActiveXStateException("SetWOI", ActiveXInvokeKind.MethodInvoke); ocx.SetWOI(window, startX, startY, width, height); }
        /// <summary>
        /// Calls GetWOI through reflection with four boxed zeros as placeholders for the outputs.
        /// They are cast to Int16 so their boxed type matches the Int16 parameters used by the
        /// overload below. Only the bool result is returned, and the written-back coordinates are
        /// dropped.
        /// </summary>
        public virtual bool GetWOI(Int16 window) { if ((ocx == null)) throw new InvalidActiveXStateException("GetWOI", ActiveXInvokeKind.MethodInvoke); object[] temp_value1 = new object[] { window, (Int16)0, (Int16)0, (Int16)0, (Int16)0 }; object[] temp_value2 = temp_value1; return (bool)typeof(CyveZo.ICalreviaDCAM).InvokeMember("GetWOI", BindingFlags.InvokeMethod, null, ocx, temp_value2); }
        /// <summary>
        /// All four outputs are zeroed to satisfy the out rule before being passed by ref. The bool
        /// returned by the COM call is passed on.
        /// </summary>
        public virtual bool GetWOI(Int16 window, out Int16 startX, out Int16 startY, out Int16 width, out Int16 height) { if ((ocx == null)) throw new InvalidActiveXStateException("GetWOI", ActiveXInvokeKind.MethodInvoke); startX = 0; startY = 0; width = 0; height = 0; return (bool)ocx.GetWOI(window, ref startX, ref startY, ref width, ref height); }
        /// <summary>
        /// The percentage is passed unchanged. Any range check is up to the control.
        /// </summary>
        public virtual void SetMeteringArea(int percent) { if ((ocx == null)) throw new InvalidActiveXStateException("SetMeteringArea", ActiveXInvokeKind.MethodInvoke); ocx.SetMeteringArea(percent); }
        /// <summary>
        /// The nine weights are forwarded in the order w00 through w22 exactly as given, with no
        /// normalization here.
        /// </summary>
        public virtual void SetSpatialMatrix(float w00, float w01, float w02, float w10, float w11, float w12, float w20, float w21, float w22) { if ((ocx == null)) throw new InvalidActiveXStateException("SetSpatialMatrix", ActiveXInvokeKind.MethodInvoke); ocx.SetSpatialMatrix(w00, w01, w02, w10, w11, w12, w20, w21, w22); }
        /// <summary>
        /// The six coefficients go across in the given order with no checks.
        /// </summary>
        public virtual void SetColorMatrix(float rg, float rb, float gr, float gb, float br, float bg) { if ((ocx == null)) throw new InvalidActiveXStateException("SetColorMatrix", ActiveXInvokeKind.MethodInvoke); ocx.SetColorMatrix(rg, rb, gr, gb, br, bg); }
        /// <summary>
        /// The channel selection is passed as an untyped Object, so its expected shape is set by
        /// the control.
        /// </summary>
        public virtual void SetSeqChannels(Object channels) { if ((ocx == null)) throw new InvalidActiveXStateException("SetSeqChannels", ActiveXInvokeKind.MethodInvoke); ocx.SetSeqChannels(channels); }
        /// <summary>
        /// count is zeroed, passed by ref for the control to fill, and returned as an out
        /// parameter. The returned IntPtr refers to memory the control provides, so it should be
        /// read using count.
        /// </summary>
        public virtual IntPtr GetItemList(int item, out int count) { if ((ocx == null)) throw new InvalidActiveXStateException("GetItemList", ActiveXInvokeKind.MethodInvoke); count = 0; return (IntPtr)ocx.GetItemList(item, ref count); }
        /// <summary>
        /// Returns the control's int as is.
        /// </summary>
        public virtual int IsControls() { if ((ocx == null)) throw new InvalidActiveXStateException("IsControls", ActiveXInvokeKind.MethodInvoke); return ocx.IsControls(); }
        /// <summary>
        /// ReadPIO returns an int, and WritePIO below sends one. Neither changes the value.
        /// </summary>
        public virtual int ReadPIO() { if ((ocx == null)) throw new InvalidActiveXStateException("ReadPIO", ActiveXInvokeKind.MethodInvoke); return ocx.ReadPIO(); }
        public virtual void WritePIO(int value) { if ((ocx == null)) throw new InvalidActiveXStateException("WritePIO", ActiveXInvokeKind.MethodInvoke); ocx.WritePIO(value); }
        /// <summary>
        /// The no-argument form sends the settings string "9600,N,8,1" through reflection instead
        /// of calling the typed interface method as the overload below does.
        /// </summary>
        public virtual void SetSIO() { if ((ocx == null)) throw new InvalidActiveXStateException("SetSIO", ActiveXInvokeKind.MethodInvoke); object[] temp_value1 = new object[] { "9600,N,8,1" }; object[] temp_value2 = temp_value1; typeof(CyveZo.ICalreviaDCAM).InvokeMember("SetSIO", BindingFlags.InvokeMethod, null, ocx, temp_value2); }
        public virtual void SetSIO(String settings) { if ((ocx == null)) throw new InvalidActiveXStateException("SetSIO", ActiveXInvokeKind.MethodInvoke); ocx.SetSIO(settings); }
        /// <summary>
        /// Passes the count and timeout and casts the reply to String.
        /// </summary>
        public virtual String ReadSIO(int count, int timeout) { if ((ocx == null)) throw new InvalidActiveXStateException("ReadSIO", ActiveXInvokeKind.MethodInvoke); return (String)ocx.ReadSIO(count, timeout); }
        /// <summary>
        /// The short form uses a timeout of 10000. WriteSIO("x") becomes ocx.WriteSIO("x", 10000).
        /// </summary>
        public virtual void WriteSIO(String str) { if ((ocx == null)) throw new InvalidActiveXStateException("WriteSIO", ActiveXInvokeKind.MethodInvoke); ocx.WriteSIO(str, 10000); }
        public virtual void WriteSIO(String str, int timeout) { if ((ocx == null)) throw new InvalidActiveXStateException("WriteSIO", ActiveXInvokeKind.MethodInvoke); ocx.WriteSIO(str, timeout); }
        /// <summary>
        /// All four strobe arguments are passed as given, with no overload supplying defaults.
        /// </summary>
        public virtual void SetStrobe(Int16 index, int duration, int delay, bool polarity) { if ((ocx == null)) throw new InvalidActiveXStateException("SetStrobe", ActiveXInvokeKind.MethodInvoke); ocx.SetStrobe(index, duration, delay, polarity); }
        /// <summary>
        /// LoadSettings and SaveSettings take the same profile string and pass it unchanged.
        /// </summary>
        public virtual void LoadSettings(String profile) { if ((ocx == null)) throw new InvalidActiveXStateException("LoadSettings", ActiveXInvokeKind.MethodInvoke); ocx.LoadSettings(profile); }
        public virtual void SaveSettings(String profile) { if ((ocx == null)) throw new InvalidActiveXStateException("SaveSettings", ActiveXInvokeKind.MethodInvoke); ocx.SaveSettings(profile); }
        /// <summary>
        /// One color value is given, so -1 goes for green and blue and 100 for opacity, the same as
        /// DrawRectangle.
        /// </summary>
        public virtual void DrawText(Int16 x, Int16 y, String str, int red) { if ((ocx == null)) throw new InvalidActiveXStateException("DrawText", ActiveXInvokeKind.MethodInvoke); ocx.DrawText(x, y, str, red, -1, -1, 100); }
        public virtual void DrawText(Int16 x, Int16 y, String str, int red, int green, int blue, Int16 opacity) { if ((ocx == null)) throw new InvalidActiveXStateException("DrawText", ActiveXInvokeKind.MethodInvoke); ocx.DrawText(x, y, str, red, green, blue, opacity); }
        /// <summary>
        /// Line form of the single-color defaulting: DrawLine(0, 0, 5, 5, 1, 255) becomes
        /// ocx.DrawLine(0, 0, 5, 5, 1, 255, -1, -1, 100).
        /// </summary>
        public virtual void DrawLine(Int16 x1, Int16 y1, Int16 x2, Int16 y2, Int16 width, int red) { if ((ocx == null)) throw new InvalidActiveXStateException("DrawLine", ActiveXInvokeKind.MethodInvoke); ocx.DrawLine(x1, y1, x2, y2, width, red, -1, -1, 100); }
        public virtual void DrawLine(Int16 x1, Int16 y1, Int16 x2, Int16 y2, Int16 width, int red, int green, int blue, Int16 opacity) { if ((ocx == null)) throw new InvalidActiveXStateException("DrawLine", ActiveXInvokeKind.MethodInvoke); ocx.DrawLine(x1, y1, x2, y2, width, red, green, blue, opacity); }
        /// <summary>
        /// pData is an int, not an IntPtr, and is passed through unchanged together with the offset
        /// and byte count. WriteBlock below has the same signature.
        /// </summary>
        public virtual void ReadBlock(int offset, int pData, int nBytes) { if ((ocx == null)) throw new InvalidActiveXStateException("ReadBlock", ActiveXInvokeKind.MethodInvoke); ocx.ReadBlock(offset, pData, nBytes); }
        public virtual void WriteBlock(int offset, int pData, int nBytes) { if ((ocx == null)) throw new InvalidActiveXStateException("WriteBlock", ActiveXInvokeKind.MethodInvoke); ocx.WriteBlock(offset, pData, nBytes); }
        /// <summary>
        /// Defaults isPointer to false. The overload below takes it from the caller.
        /// </summary>
        public virtual Object GetRawData() { if ((ocx == null)) throw new InvalidActiveXStateException("GetRawData", ActiveXInvokeKind.MethodInvoke); return (Object)ocx.GetRawData(false); }
        public virtual Object GetRawData(bool isPointer) { if ((ocx == null)) throw new InvalidActiveXStateException("GetRawData", ActiveXInvokeKind.MethodInvoke); return (Object)ocx.GetRawData(isPointer); }
        /// <summary>
        /// Takes a start point and size as Int16 and returns the control's Object unchanged, like
        /// GetSequenceWindow for the live image.
        /// </summary>
        public virtual Object GetImageWindow(Int16 x, Int16 y, Int16 sx, Int16 sy) { if ((ocx == null)) throw new InvalidActiveXStateException("GetImageWindow", ActiveXInvokeKind.MethodInvoke); return (Object)ocx.GetImageWindow(x, y, sx, sy); }
        /// <summary>
        /// GetPixel returns a single int, while GetRGBPixel below returns an Object. The two give
        /// different views of the same coordinates.
        /// </summary>
        public virtual int GetPixel(Int16 x, Int16 y) { if ((ocx == null)) throw new InvalidActiveXStateException("GetPixel", ActiveXInvokeKind.MethodInvoke); return ocx.GetPixel(x, y); }
        public virtual Object GetRGBPixel(Int16 x, Int16 y) { if ((ocx == null)) throw new InvalidActiveXStateException("GetRGBPixel", ActiveXInvokeKind.MethodInvoke); return (Object)ocx.GetRGBPixel(x, y); }
        /// <summary>
        /// Returns one row as an Object. GetComponentLine below adds a component index.
        /// </summary>
        public virtual Object GetImageLine(Int16 y) { if ((ocx == null)) throw new InvalidActiveXStateException("GetImageLine", ActiveXInvokeKind.MethodInvoke); return (Object)ocx.GetImageLine(y); }
        public virtual Object GetComponentLine(Int16 y, Int16 component) { if ((ocx == null)) throw new InvalidActiveXStateException("GetComponentLine", ActiveXInvokeKind.MethodInvoke); return (Object)ocx.GetComponentLine(y, component); }
        /// <summary>
        /// Whole-image data as an Object. GetComponentData below limits it to one component.
        /// </summary>
        public virtual Object GetImageData() { if ((ocx == null)) throw new InvalidActiveXStateException("GetImageData", ActiveXInvokeKind.MethodInvoke); return (Object)ocx.GetImageData(); }
        public virtual Object GetComponentData(Int16 component) { if ((ocx == null)) throw new InvalidActiveXStateException("GetComponentData", ActiveXInvokeKind.MethodInvoke); return (Object)ocx.GetComponentData(component); }
        /// <summary>
        /// Returns the control's pointer value as an Object with no conversion.
        /// </summary>
        public virtual Object GetImagePointer(Int16 x, Int16 y) { if ((ocx == null)) throw new InvalidActiveXStateException("GetImagePointer", ActiveXInvokeKind.MethodInvoke); return (Object)ocx.GetImagePointer(x, y); }
        /// <summary>
        /// Defaults compression to 0. SaveImage("a.bmp") becomes ocx.SaveImage("a.bmp", 0).
        /// </summary>
        public virtual void SaveImage(String filepath) { if ((ocx == null)) throw new InvalidActiveXStateException("SaveImage", ActiveXInvokeKind.MethodInvoke); ocx.SaveImage(filepath, 0); }
        public virtual void SaveImage(String filepath, int compression) { if ((ocx == null)) throw new InvalidActiveXStateException("SaveImage", ActiveXInvokeKind.MethodInvoke); ocx.SaveImage(filepath, compression); }
        /// <summary>
        /// Passes the bool unchanged to the COM call.
        /// </summary>
        public virtual void SoftTrigger(bool newVal) { if ((ocx == null)) throw new InvalidActiveXStateException("SoftTrigger", ActiveXInvokeKind.MethodInvoke); ocx.SoftTrigger(newVal); }
        /// <summary>
        /// GetWidth, GetHeight and GetBytesPerPixel return the control's int values unchanged.
        /// </summary>
        public virtual int GetWidth() { if ((ocx == null)) throw new InvalidActiveXStateException("GetWidth", ActiveXInvokeKind.MethodInvoke); return ocx.GetWidth(); }
        public virtual int GetHeight() { if ((ocx == null)) throw new InvalidActiveXStateException("GetHeight", ActiveXInvokeKind.MethodInvoke); return ocx.GetHeight(); }
        public virtual int GetBytesPerPixel() { if ((ocx == null)) throw new InvalidActiveXStateException("GetBytesPerPixel", ActiveXInvokeKind.MethodInvoke); return ocx.GetBytesPerPixel(); }
        /// <summary>
        /// ReadRegister and WriteRegister pass address and value as int with no range checks here.
        /// </summary>
        public virtual int ReadRegister(int address) { if ((ocx == null)) throw new InvalidActiveXStateException("ReadRegister", ActiveXInvokeKind.MethodInvoke); return ocx.ReadRegister(address); }
        public virtual void WriteRegister(int address, int val) { if ((ocx == null)) throw new InvalidActiveXStateException("WriteRegister", ActiveXInvokeKind.MethodInvoke); ocx.WriteRegister(address, val); }
        /// <summary>
        /// GetCameraList, GetModeList, GetRateList and GetTriggerList each return an untyped Object
        /// from the control.
        /// </summary>
        public virtual Object GetCameraList() { if ((ocx == null)) throw new InvalidActiveXStateException("GetCameraList", ActiveXInvokeKind.MethodInvoke); return (Object)ocx.GetCameraList(); }
        public virtual Object GetModeList() { if ((ocx == null)) throw new InvalidActiveXStateException("GetModeList", ActiveXInvokeKind.MethodInvoke); return (Object)ocx.GetModeList(); }
        public virtual Object GetRateList() { if ((ocx == null)) throw new InvalidActiveXStateException("GetRateList", ActiveXInvokeKind.MethodInvoke); return (Object)ocx.GetRateList(); }
        public virtual Object GetTriggerList() { if ((ocx == null)) throw new InvalidActiveXStateException("GetTriggerList", ActiveXInvokeKind.MethodInvoke); return (Object)ocx.GetTriggerList(); }
        /// <summary>
        /// The short form sends 0 for both timelapse and playrate. StartCapture("v.avi") becomes
        /// ocx.StartCapture("v.avi", 0, 0).
        /// </summary>
        public virtual void StartCapture(String filepath) { if ((ocx == null)) throw new InvalidActiveXStateException("StartCapture", ActiveXInvokeKind.MethodInvoke); ocx.StartCapture(filepath, 0, 0); }
        public virtual void StartCapture(String filepath, float timelapse, float playrate) { if ((ocx == null)) throw new InvalidActiveXStateException("StartCapture", ActiveXInvokeKind.MethodInvoke); ocx.StartCapture(filepath, timelapse, playrate); }
        /// <summary>
        /// Takes no arguments and only needs a live ocx.
        /// </summary>
        public virtual void StopCapture() { if ((ocx == null)) throw new InvalidActiveXStateException("StopCapture", ActiveXInvokeKind.MethodInvoke); ocx.StopCapture(); }
        /// <summary>
        /// LoadChannel and SaveChannel pass an Int16 channel index. GetMaxChannel below reports the
        /// upper value.
        /// </summary>
        public virtual void LoadChannel(Int16 channel) { if ((ocx == null)) throw new InvalidActiveXStateException("LoadChannel", ActiveXInvokeKind.MethodInvoke); ocx.LoadChannel(channel); }
        public virtual void SaveChannel(Int16 channel) { if ((ocx == null)) throw new InvalidActiveXStateException("SaveChannel", ActiveXInvokeKind.MethodInvoke); ocx.SaveChannel(channel); }
        /// <summary>
        /// Returns the control's Int16 unchanged.
        /// </summary>
        public virtual Int16 GetMaxChannel() { if ((ocx == null)) throw new InvalidActiveXStateException("GetMaxChannel", ActiveXInvokeKind.MethodInvoke); return ocx.GetMaxChannel(); }
        /// <summary>
        /// GetIsoSpeed and SetIsoSpeed read and write the same Int16 value.
        /// </summary>
        public virtual Int16 GetIsoSpeed() { if ((ocx == null)) throw new InvalidActiveXStateException("GetIsoSpeed", ActiveXInvokeKind.MethodInvoke); return ocx.GetIsoSpeed(); }
        public virtual void SetIsoSpeed(Int16 value) { if ((ocx == null)) throw new InvalidActiveXStateException("SetIsoSpeed", ActiveXInvokeKind.MethodInvoke); ocx.SetIsoSpeed(value); }
        /// <summary>
        /// With no arguments, this passes true for enableCamList and page 0.
        /// </summary>
        public virtual void ShowProperties() { if ((ocx == null)) throw new InvalidActiveXStateException("ShowProperties", ActiveXInvokeKind.MethodInvoke); ocx.ShowProperties(true, 0); }
        public virtual void ShowProperties(bool enableCamList, Int16 page) { if ((ocx == null)) throw new InvalidActiveXStateException("ShowProperties", ActiveXInvokeKind.MethodInvoke); ocx.ShowProperties(enableCamList, page); }
        /// <summary>
        /// The result is a plain int from the control.
        /// </summary>
        public virtual int GetDIB() { if ((ocx == null)) throw new InvalidActiveXStateException("GetDIB", ActiveXInvokeKind.MethodInvoke); return ocx.GetDIB(); }
        /// <summary>
        /// The value is passed as an untyped Object together with its start point.
        /// </summary>
        public virtual void SetImageWindow(Int16 x, Int16 y, Object value) { if ((ocx == null)) throw new InvalidActiveXStateException("SetImageWindow", ActiveXInvokeKind.MethodInvoke); ocx.SetImageWindow(x, y, value); }
        /// <summary>
        /// This and the following Min/Max pairs each return one int from the matching COM method.
        /// No pair is cached or checked against another here.
        /// </summary>
        public virtual int GetFocusMin() { if ((ocx == null)) throw new InvalidActiveXStateException("GetFocusMin", ActiveXInvokeKind.MethodInvoke); return ocx.GetFocusMin(); }
        public virtual int GetFocusMax() { if ((ocx == null)) throw new InvalidActiveXStateException("GetFocusMax", ActiveXInvokeKind.MethodInvoke); return ocx.GetFocusMax(); }
        public virtual int GetZoomMin() { if ((ocx == null)) throw new InvalidActiveXStateException("GetZoomMin", ActiveXInvokeKind.MethodInvoke); return ocx.GetZoomMin(); }
        public virtual int GetZoomMax() { if ((ocx == null)) throw new InvalidActiveXStateException("GetZoomMax", ActiveXInvokeKind.MethodInvoke); return ocx.GetZoomMax(); }
        public virtual int GetPanMin() { if ((ocx == null)) throw new InvalidActiveXStateException("GetPanMin", ActiveXInvokeKind.MethodInvoke); return ocx.GetPanMin(); }
        public virtual int GetPanMax() { if ((ocx == null)) throw new InvalidActiveXStateException("GetPanMax", ActiveXInvokeKind.MethodInvoke); return ocx.GetPanMax(); }
        public virtual int GetTiltMin() { if ((ocx == null)) throw new InvalidActiveXStateException("GetTiltMin", ActiveXInvokeKind.MethodInvoke); return ocx.GetTiltMin(); }
        public virtual int GetTiltMax() { if ((ocx == null)) throw new InvalidActiveXStateException("GetTiltMax", ActiveXInvokeKind.MethodInvoke); return ocx.GetTiltMax(); }
        public virtual int GetOpticalFilterMin() { if ((ocx == null)) throw new InvalidActiveXStateException("GetOpticalFilterMin", ActiveXInvokeKind.MethodInvoke); return ocx.GetOpticalFilterMin(); }
        public virtual int GetOpticalFilterMax() { if ((ocx == null)) throw new InvalidActiveXStateException("GetOpticalFilterMax", ActiveXInvokeKind.MethodInvoke); return ocx.GetOpticalFilterMax(); }
        public virtual int GetTriggerDelayMin() { if ((ocx == null)) throw new InvalidActiveXStateException("GetTriggerDelayMin", ActiveXInvokeKind.MethodInvoke); return ocx.GetTriggerDelayMin(); }
        public virtual int GetTriggerDelayMax() { if ((ocx == null)) throw new InvalidActiveXStateException("GetTriggerDelayMax", ActiveXInvokeKind.MethodInvoke); return ocx.GetTriggerDelayMax(); }
        public virtual int GetWhiteShadingMin() { if ((ocx == null)) throw new InvalidActiveXStateException("GetWhiteShadingMin", ActiveXInvokeKind.MethodInvoke); return ocx.GetWhiteShadingMin(); }
        public virtual int GetWhiteShadingMax() { if ((ocx == null)) throw new InvalidActiveXStateException("GetWhiteShadingMax", ActiveXInvokeKind.MethodInvoke); return ocx.GetWhiteShadingMax(); }
        public virtual int GetBrightnessMin() { if ((ocx == null)) throw new InvalidActiveXStateException("GetBrightnessMin", ActiveXInvokeKind.MethodInvoke); return ocx.GetBrightnessMin(); }
        public virtual int GetBrightnessMax() { if ((ocx == null)) throw new InvalidActiveXStateException("GetBrightnessMax", ActiveXInvokeKind.MethodInvoke); return ocx.GetBrightnessMax(); }
        public virtual int GetExposureMin() { if ((ocx == null)) throw new InvalidActiveXStateException("GetExposureMin", ActiveXInvokeKind.MethodInvoke); return ocx.GetExposureMin(); }
        public virtual int GetExposureMax() { if ((ocx == null)) throw new InvalidActiveXStateException("GetExposureMax", ActiveXInvokeKind.MethodInvoke); return ocx.GetExposureMax(); }
        public virtual int GetSharpnessMin() { if ((ocx == null)) throw new InvalidActiveXStateException("GetSharpnessMin", ActiveXInvokeKind.MethodInvoke); return ocx.GetSharpnessMin(); }
        public virtual int GetSharpnessMax() { if ((ocx == null)) throw new InvalidActiveXStateException("GetSharpnessMax", ActiveXInvokeKind.MethodInvoke); return ocx.GetSharpnessMax(); }
        public virtual int GetWhiteBalanceMin() { if ((ocx == null)) throw new InvalidActiveXStateException("GetWhiteBalanceMin", ActiveXInvokeKind.MethodInvoke); return ocx.GetWhiteBalanceMin(); }
        public virtual int GetWhiteBalanceMax() { if ((ocx == null)) throw new InvalidActiveXStateException("GetWhiteBalanceMax", ActiveXInvokeKind.MethodInvoke); return ocx.GetWhiteBalanceMax(); }
        public virtual int GetHueMin() { if ((ocx == null)) throw new InvalidActiveXStateException("GetHueMin", ActiveXInvokeKind.MethodInvoke); return ocx.GetHueMin(); }
        public virtual int GetHueMax() { if ((ocx == null)) throw new InvalidActiveXStateException("GetHueMax", ActiveXInvokeKind.MethodInvoke); return ocx.GetHueMax(); }
        public virtual int GetSaturationMin() { if ((ocx == null)) throw new InvalidActiveXStateException("GetSaturationMin", ActiveXInvokeKind.MethodInvoke); return ocx.GetSaturationMin(); }
        public virtual int GetSaturationMax() { if ((ocx == null)) throw new InvalidActiveXStateException("GetSaturationMax", ActiveXInvokeKind.MethodInvoke); return ocx.GetSaturationMax(); }
        public virtual int GetGammaMin() { if ((ocx == null)) throw new InvalidActiveXStateException("GetGammaMin", ActiveXInvokeKind.MethodInvoke); return ocx.GetGammaMin(); }
        public virtual int GetGammaMax() { if ((ocx == null)) throw new InvalidActiveXStateException("GetGammaMax", ActiveXInvokeKind.MethodInvoke); return ocx.GetGammaMax(); }
        public virtual int GetShutterMin() { if ((ocx == null)) throw new InvalidActiveXStateException("GetShutterMin", ActiveXInvokeKind.MethodInvoke); return ocx.GetShutterMin(); }
        public virtual int GetShutterMax() { if ((ocx == null)) throw new InvalidActiveXStateException("GetShutterMax", ActiveXInvokeKind.MethodInvoke); return ocx.GetShutterMax(); }
        public virtual int GetGainMin() { if ((ocx == null)) throw new InvalidActiveXStateException("GetGainMin", ActiveXInvokeKind.MethodInvoke); return ocx.GetGainMin(); }
        public virtual int GetGainMax() { if ((ocx == null)) throw new InvalidActiveXStateException("GetGainMax", ActiveXInvokeKind.MethodInvoke); return ocx.GetGainMax(); }
        public virtual int GetIrisMin() { if ((ocx == null)) throw new InvalidActiveXStateException("GetIrisMin", ActiveXInvokeKind.MethodInvoke); return ocx.GetIrisMin(); }
        public virtual int GetIrisMax() { if ((ocx == null)) throw new InvalidActiveXStateException("GetIrisMax", ActiveXInvokeKind.MethodInvoke); return ocx.GetIrisMax(); }
        /// <summary>
        /// Also registered as the about-box delegate in the constructor. When invoked it throws
        /// InvalidActiveXStateException if the native control has not been created yet.
        /// </summary>
        public virtual void AboutBox() { if ((ocx == null)) throw new InvalidActiveXStateException("AboutBox", ActiveXInvokeKind.MethodInvoke); ocx.AboutBox(); }
        /// <summary>
        /// Frame-rate limits, returned as int like the other Min/Max pairs.
        /// </summary>
        public virtual int GetFrameRateMin() { if ((ocx == null)) throw new InvalidActiveXStateException("GetFrameRateMin", ActiveXInvokeKind.MethodInvoke); return ocx.GetFrameRateMin(); }
        public virtual int GetFrameRateMax() { if ((ocx == null)) throw new InvalidActiveXStateException("GetFrameRateMax", ActiveXInvokeKind.MethodInvoke); return ocx.GetFrameRateMax(); }
        /// <summary>
        /// The COM result is cast to Int16.
        /// </summary>
        public virtual Int16 Grab() { if ((ocx == null)) throw new InvalidActiveXStateException("Grab", ActiveXInvokeKind.MethodInvoke); return (Int16)ocx.Grab(); }
        #endregion


        #region "Properties"

        /// <summary>
        /// If ocx exists and PropsValid() is true, the getter reads the control's OLE color and
        /// converts it to Color; otherwise it returns the base value. The setter always stores into
        /// base first and forwards only when ocx is present. A value set before the control exists
        /// is therefore kept by the base Control.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(-501)]
        [ComAliasName("System.UInt32")]
        [Browsable(true)]
        public override System.Drawing.Color BackColor { get { if (((ocx != null) && PropsValid())) { return GetColorFromOleColor(ocx.BackColor); } return base.BackColor; } set { base.BackColor = value; if ((ocx != null)) { ocx.BackColor = GetOleColorFromColor(value); } } }

        /// <summary>
        /// Enabled uses the same fallback as BackColor: read from ocx only when it exists and
        /// PropsValid() is true, always write base, and forward when possible. DispId -514 is the
        /// stock dispatch id for Enabled.
        /// </summary>
        [DispId(-514)]
        [Browsable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override bool Enabled { get { if (((ocx != null) && PropsValid())) { return (bool)ocx.Enabled; } return base.Enabled; } set { base.Enabled = value; if ((ocx != null)) { ocx.Enabled = value; } } }

        /// <summary>
        /// Converts between System.Drawing.Font and the OLE IFontDisp with AxHost's
        /// GetFontFromIFont and GetIFontFromFont helpers. The null and PropsValid fallback matches
        /// BackColor.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(true)]
        [DispId(-512)]
        [ComAliasName("stdole.IFontDisp")]
        public override System.Drawing.Font Font { get { if (((ocx != null) && PropsValid())) { return (System.Drawing.Font)GetFontFromIFont(ocx.Font); } return base.Font; } set { base.Font = value; if ((ocx != null)) { ocx.Font = (stdole.IFontDisp)GetIFontFromFont(value); } } }


        /// <summary>
        /// From here on each property throws InvalidActiveXStateException with PropertyGet or
        /// PropertySet when ocx is null, instead of falling back as the three overrides above do.
        /// DesignerSerializationVisibility.Hidden keeps the designer from writing these values into
        /// generated code.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(5)]
        [Bindable(true)]
        public virtual int SizeX { get { if ((ocx == null)) throw new InvalidActiveXStateException("SizeX", ActiveXInvokeKind.PropertyGet); return ocx.SizeX; } set { if ((ocx == null)) throw new InvalidActiveXStateException("SizeX", ActiveXInvokeKind.PropertySet); ocx.SizeX = value; } }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(6)]
        [Bindable(true)]
        public virtual int SizeY { get { if ((ocx == null)) throw new InvalidActiveXStateException("SizeY", ActiveXInvokeKind.PropertyGet); return ocx.SizeY; } set { if ((ocx == null)) throw new InvalidActiveXStateException("SizeY", ActiveXInvokeKind.PropertySet); ocx.SizeY = value; } }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(7)]
        [Bindable(true)]
        public virtual int StartX { get { if ((ocx == null)) throw new InvalidActiveXStateException("StartX", ActiveXInvokeKind.PropertyGet); return ocx.StartX; } set { if ((ocx == null)) throw new InvalidActiveXStateException("StartX", ActiveXInvokeKind.PropertySet); ocx.StartX = value; } }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(8)]
        [Bindable(true)]
        public virtual int StartY { get { if ((ocx == null)) throw new InvalidActiveXStateException("StartY", ActiveXInvokeKind.PropertyGet); return ocx.StartY; } set { if ((ocx == null)) throw new InvalidActiveXStateException("StartY", ActiveXInvokeKind.PropertySet); ocx.StartY = value; } }

        /// <summary>
        /// The COM value is cast to bool on read, and the setter forwards the bool as given.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(100)]
        [Bindable(true)]
        public virtual bool Acquire { get { if ((ocx == null)) throw new InvalidActiveXStateException("Acquire", ActiveXInvokeKind.PropertyGet); return (bool)ocx.Acquire; } set { if ((ocx == null)) throw new InvalidActiveXStateException("Acquire", ActiveXInvokeKind.PropertySet); ocx.Acquire = value; } }

        /// <summary>
        /// Reads are cast to float, and writes go through without range checks.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(101)]
        [Bindable(true)]
        public virtual float Magnification { get { if ((ocx == null)) throw new InvalidActiveXStateException("Magnification", ActiveXInvokeKind.PropertyGet); return (float)ocx.Magnification; } set { if ((ocx == null)) throw new InvalidActiveXStateException("Magnification", ActiveXInvokeKind.PropertySet); ocx.Magnification = value; } }

        /// <summary>
        /// ScrollBars is a bool, while ScrollX and ScrollY below are ints, each mapped one to one
        /// onto the COM member of the same name.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(102)]
        [Bindable(true)]
        public virtual bool ScrollBars { get { if ((ocx == null)) throw new InvalidActiveXStateException("ScrollBars", ActiveXInvokeKind.PropertyGet); return (bool)ocx.ScrollBars; } set { if ((ocx == null)) throw new InvalidActiveXStateException("ScrollBars", ActiveXInvokeKind.PropertySet); ocx.ScrollBars = value; } }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(103)]
        [Bindable(true)]
        public virtual int ScrollX { get { if ((ocx == null)) throw new InvalidActiveXStateException("ScrollX", ActiveXInvokeKind.PropertyGet); return ocx.ScrollX; } set { if ((ocx == null)) throw new InvalidActiveXStateException("ScrollX", ActiveXInvokeKind.PropertySet); ocx.ScrollX = value; } }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(104)]
        [Bindable(true)]
        public virtual int ScrollY { get { if ((ocx == null)) throw new InvalidActiveXStateException("ScrollY", ActiveXInvokeKind.PropertyGet); return ocx.ScrollY; } set { if ((ocx == null)) throw new InvalidActiveXStateException("ScrollY", ActiveXInvokeKind.PropertySet); ocx.ScrollY = value; } }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(105)]
        [Bindable(true)]
        public virtual int Palette { get { if ((ocx == null)) throw new InvalidActiveXStateException("Palette", ActiveXInvokeKind.PropertyGet); return ocx.Palette; } set { if ((ocx == null)) throw new InvalidActiveXStateException("Palette", ActiveXInvokeKind.PropertySet); ocx.Palette = value; } }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(106)]
        [Bindable(true)]
        public virtual bool Edge { get { if ((ocx == null)) throw new InvalidActiveXStateException("Edge", ActiveXInvokeKind.PropertyGet); return (bool)ocx.Edge; } set { if ((ocx == null)) throw new InvalidActiveXStateException("Edge", ActiveXInvokeKind.PropertySet); ocx.Edge = value; } }

        /// <summary>
        /// Camera, Mode and Rate are bound to DispIds 2, 3 and 4. Rate is cast to float on read.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(2)]
        [Bindable(true)]
        public virtual int Camera { get { if ((ocx == null)) throw new InvalidActiveXStateException("Camera", ActiveXInvokeKind.PropertyGet); return ocx.Camera; } set { if ((ocx == null)) throw new InvalidActiveXStateException("Camera", ActiveXInvokeKind.PropertySet); ocx.Camera = value; } }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(3)]
        [Bindable(true)]
        public virtual int Mode { get { if ((ocx == null)) throw new InvalidActiveXStateException("Mode", ActiveXInvokeKind.PropertyGet); return ocx.Mode; } set { if ((ocx == null)) throw new InvalidActiveXStateException("Mode", ActiveXInvokeKind.PropertySet); ocx.Mode = value; } }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(4)]
        [Bindable(true)]
        public virtual float Rate { get { if ((ocx == null)) throw new InvalidActiveXStateException("Rate", ActiveXInvokeKind.PropertyGet); return (float)ocx.Rate; } set { if ((ocx == null)) throw new InvalidActiveXStateException("Rate", ActiveXInvokeKind.PropertySet); ocx.Rate = value; } }

        /// <summary>
        /// Trigger and its related settings are separate COM properties. Setting one here does not
        /// change the others in this wrapper.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(9)]
        [Bindable(true)]
        public virtual bool Trigger { get { if ((ocx == null)) throw new InvalidActiveXStateException("Trigger", ActiveXInvokeKind.PropertyGet); return (bool)ocx.Trigger; } set { if ((ocx == null)) throw new InvalidActiveXStateException("Trigger", ActiveXInvokeKind.PropertySet); ocx.Trigger = value; } }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(10)]
        [Bindable(true)]
        public virtual int TriggerMode { get { if ((ocx == null)) throw new InvalidActiveXStateException("TriggerMode", ActiveXInvokeKind.PropertyGet); return ocx.TriggerMode; } set { if ((ocx == null)) throw new InvalidActiveXStateException("TriggerMode", ActiveXInvokeKind.PropertySet); ocx.TriggerMode = value; } }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(11)]
        [Bindable(true)]
        public virtual int TriggerCounter { get { if ((ocx == null)) throw new InvalidActiveXStateException("TriggerCounter", ActiveXInvokeKind.PropertyGet); return ocx.TriggerCounter; } set { if ((ocx == null)) throw new InvalidActiveXStateException("TriggerCounter", ActiveXInvokeKind.PropertySet); ocx.TriggerCounter = value; } }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(12)]
        [Bindable(true)]
        public virtual bool TriggerPolarity { get { if ((ocx == null)) throw new InvalidActiveXStateException("TriggerPolarity", ActiveXInvokeKind.PropertyGet); return (bool)ocx.TriggerPolarity; } set { if ((ocx == null)) throw new InvalidActiveXStateException("TriggerPolarity", ActiveXInvokeKind.PropertySet); ocx.TriggerPolarity = value; } }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(14)]
        [Bindable(true)]
        public virtual bool Asynch { get { if ((ocx == null)) throw new InvalidActiveXStateException("Asynch", ActiveXInvokeKind.PropertyGet); return (bool)ocx.Asynch; } set { if ((ocx == null)) throw new InvalidActiveXStateException("Asynch", ActiveXInvokeKind.PropertySet); ocx.Asynch = value; } }

        /// <summary>
        /// PacketSize has no Bindable attribute, unlike most neighboring properties, but otherwise
        /// follows the same null check and forwarding.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(15)]
        public virtual int PacketSize { get { if ((ocx == null)) throw new InvalidActiveXStateException("PacketSize", ActiveXInvokeKind.PropertyGet); return ocx.PacketSize; } set { if ((ocx == null)) throw new InvalidActiveXStateException("PacketSize", ActiveXInvokeKind.PropertySet); ocx.PacketSize = value; } }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(16)]
        [Bindable(true)]
        public virtual bool SwapBytes { get { if ((ocx == null)) throw new InvalidActiveXStateException("SwapBytes", ActiveXInvokeKind.PropertyGet); return (bool)ocx.SwapBytes; } set { if ((ocx == null)) throw new InvalidActiveXStateException("SwapBytes", ActiveXInvokeKind.PropertySet); ocx.SwapBytes = value; } }

        /// <summary>
        /// The COM value is cast to Int16 on read. BayerLayout below is a plain int.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(17)]
        [Bindable(true)]
        public virtual Int16 Bayer { get { if ((ocx == null)) throw new InvalidActiveXStateException("Bayer", ActiveXInvokeKind.PropertyGet); return (Int16)ocx.Bayer; } set { if ((ocx == null)) throw new InvalidActiveXStateException("Bayer", ActiveXInvokeKind.PropertySet); ocx.Bayer = value; } }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(18)]
        [Bindable(true)]
        public virtual int BayerLayout { get { if ((ocx == null)) throw new InvalidActiveXStateException("BayerLayout", ActiveXInvokeKind.PropertyGet); return ocx.BayerLayout; } set { if ((ocx == null)) throw new InvalidActiveXStateException("BayerLayout", ActiveXInvokeKind.PropertySet); ocx.BayerLayout = value; } }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(19)]
        [Bindable(true)]
        public virtual bool Display { get { if ((ocx == null)) throw new InvalidActiveXStateException("Display", ActiveXInvokeKind.PropertyGet); return (bool)ocx.Display; } set { if ((ocx == null)) throw new InvalidActiveXStateException("Display", ActiveXInvokeKind.PropertySet); ocx.Display = value; } }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(90)]
        [Bindable(true)]
        public virtual int Flip { get { if ((ocx == null)) throw new InvalidActiveXStateException("Flip", ActiveXInvokeKind.PropertyGet); return ocx.Flip; } set { if ((ocx == null)) throw new InvalidActiveXStateException("Flip", ActiveXInvokeKind.PropertySet); ocx.Flip = value; } }

        /// <summary>
        /// Each numeric camera setting from here on is paired with an Int16 ...Control property
        /// that has its own DispId, for example Brightness at 20 and BrightnessControl at 40. Each
        /// is read and written independently.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(20)]
        [Bindable(true)]
        public virtual int Brightness { get { if ((ocx == null)) throw new InvalidActiveXStateException("Brightness", ActiveXInvokeKind.PropertyGet); return ocx.Brightness; } set { if ((ocx == null)) throw new InvalidActiveXStateException("Brightness", ActiveXInvokeKind.PropertySet); ocx.Brightness = value; } }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(40)]
        [Bindable(true)]
        public virtual Int16 BrightnessControl { get { if ((ocx == null)) throw new InvalidActiveXStateException("BrightnessControl", ActiveXInvokeKind.PropertyGet); return (Int16)ocx.BrightnessControl; } set { if ((ocx == null)) throw new InvalidActiveXStateException("BrightnessControl", ActiveXInvokeKind.PropertySet); ocx.BrightnessControl = value; } }

        /// <summary>
        /// AutoExposureRef is an int at DispId 21, and AutoExposure below is an Int16 at DispId 41,
        /// following the same pairing.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(21)]
        [Bindable(true)]
        public virtual int AutoExposureRef { get { if ((ocx == null)) throw new InvalidActiveXStateException("AutoExposureRef", ActiveXInvokeKind.PropertyGet); return ocx.AutoExposureRef; } set { if ((ocx == null)) throw new InvalidActiveXStateException("AutoExposureRef", ActiveXInvokeKind.PropertySet); ocx.AutoExposureRef = value; } }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(41)]
        [Bindable(true)]
        public virtual Int16 AutoExposure { get { if ((ocx == null)) throw new InvalidActiveXStateException("AutoExposure", ActiveXInvokeKind.PropertyGet); return (Int16)ocx.AutoExposure; } set { if ((ocx == null)) throw new InvalidActiveXStateException("AutoExposure", ActiveXInvokeKind.PropertySet); ocx.AutoExposure = value; } }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(22)]
        [Bindable(true)]
        public virtual int Sharpness { get { if ((ocx == null)) throw new InvalidActiveXStateException("Sharpness", ActiveXInvokeKind.PropertyGet); return ocx.Sharpness; } set { if ((ocx == null)) throw new InvalidActiveXStateException("Sharpness", ActiveXInvokeKind.PropertySet); ocx.Sharpness = value; } }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(42)]
        [Bindable(true)]
        public virtual Int16 SharpnessControl { get { if ((ocx == null)) throw new InvalidActiveXStateException("SharpnessControl", ActiveXInvokeKind.PropertyGet); return (Int16)ocx.SharpnessControl; } set { if ((ocx == null)) throw new InvalidActiveXStateException("SharpnessControl", ActiveXInvokeKind.PropertySet); ocx.SharpnessControl = value; } }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(26)]
        [Bindable(true)]
        public virtual int Gamma { get { if ((ocx == null)) throw new InvalidActiveXStateException("Gamma", ActiveXInvokeKind.PropertyGet); return ocx.Gamma; } set { if ((ocx == null)) throw new InvalidActiveXStateException("Gamma", ActiveXInvokeKind.PropertySet); ocx.Gamma = value; } }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(46)]
        [Bindable(true)]
        public virtual Int16 GammaControl { get { if ((ocx == null)) throw new InvalidActiveXStateException("GammaControl", ActiveXInvokeKind.PropertyGet); return (Int16)ocx.GammaControl; } set { if ((ocx == null)) throw new InvalidActiveXStateException("GammaControl", ActiveXInvokeKind.PropertySet); ocx.GammaControl = value; } }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(27)]
        [Bindable(true)]
        public virtual int Shutter { get { if ((ocx == null)) throw new InvalidActiveXStateException("Shutter", ActiveXInvokeKind.PropertyGet); return ocx.Shutter; } set { if ((ocx == null)) throw new InvalidActiveXStateException("Shutter", ActiveXInvokeKind.PropertySet); ocx.Shutter = value; } }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(47)]
        [Bindable(true)]
        public virtual Int16 ShutterControl { get { if ((ocx == null)) throw new InvalidActiveXStateException("ShutterControl", ActiveXInvokeKind.PropertyGet); return (Int16)ocx.ShutterControl; } set { if ((ocx == null)) throw new InvalidActiveXStateException("ShutterControl", ActiveXInvokeKind.PropertySet); ocx.ShutterControl = value; } }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(28)]
        [Bindable(true)]
        public virtual int Gain { get { if ((ocx == null)) throw new InvalidActiveXStateException("Gain", ActiveXInvokeKind.PropertyGet); return ocx.Gain; } set { if ((ocx == null)) throw new InvalidActiveXStateException("Gain", ActiveXInvokeKind.PropertySet); ocx.Gain = value; } }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(48)]
        [Bindable(true)]
        public virtual Int16 GainControl { get { if ((ocx == null)) throw new InvalidActiveXStateException("GainControl", ActiveXInvokeKind.PropertyGet); return (Int16)ocx.GainControl; } set { if ((ocx == null)) throw new InvalidActiveXStateException("GainControl", ActiveXInvokeKind.PropertySet); ocx.GainControl = value; } }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(29)]
        [Bindable(true)]
        public virtual int Iris { get { if ((ocx == null)) throw new InvalidActiveXStateException("Iris", ActiveXInvokeKind.PropertyGet); return ocx.Iris; } set { if ((ocx == null)) throw new InvalidActiveXStateException("Iris", ActiveXInvokeKind.PropertySet); ocx.Iris = value; } }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(49)]
        [Bindable(true)]
        public virtual Int16 IrisControl { get { if ((ocx == null)) throw new InvalidActiveXStateException("IrisControl", ActiveXInvokeKind.PropertyGet); return (Int16)ocx.IrisControl; } set { if ((ocx == null)) throw new InvalidActiveXStateException("IrisControl", ActiveXInvokeKind.PropertySet); ocx.IrisControl = value; } }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(23)]
        [Bindable(true)]
        public virtual int WhiteBalanceUB { get { if ((ocx == null)) throw new InvalidActiveXStateException("WhiteBalanceUB", ActiveXInvokeKind.PropertyGet); return ocx.WhiteBalanceUB; } set { if ((ocx == null)) throw new InvalidActiveXStateException("WhiteBalanceUB", ActiveXInvokeKind.PropertySet); ocx.WhiteBalanceUB = value; } }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(123)]
        [Bindable(true)]
        public virtual int WhiteBalanceVR { get { if ((ocx == null)) throw new InvalidActiveXStateException("WhiteBalanceVR", ActiveXInvokeKind.PropertyGet); return ocx.WhiteBalanceVR; } set { if ((ocx == null)) throw new InvalidActiveXStateException("WhiteBalanceVR", ActiveXInvokeKind.PropertySet); ocx.WhiteBalanceVR = value; } }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(43)]
        [Bindable(true)]
        public virtual Int16 WhiteBalanceControl { get { if ((ocx == null)) throw new InvalidActiveXStateException("WhiteBalanceControl", ActiveXInvokeKind.PropertyGet); return (Int16)ocx.WhiteBalanceControl; } set { if ((ocx == null)) throw new InvalidActiveXStateException("WhiteBalanceControl", ActiveXInvokeKind.PropertySet); ocx.WhiteBalanceControl = value; } }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(24)]
        [Bindable(true)]
        public virtual int Hue { get { if ((ocx == null)) throw new InvalidActiveXStateException("Hue", ActiveXInvokeKind.PropertyGet); return ocx.Hue; } set { if ((ocx == null)) throw new InvalidActiveXStateException("Hue", ActiveXInvokeKind.PropertySet); ocx.Hue = value; } }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(44)]
        [Bindable(true)]
        public virtual Int16 HueControl { get { if ((ocx == null)) throw new InvalidActiveXStateException("HueControl", ActiveXInvokeKind.PropertyGet); return (Int16)ocx.HueControl; } set { if ((ocx == null)) throw new InvalidActiveXStateException("HueControl", ActiveXInvokeKind.PropertySet); ocx.HueControl = value; } }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(25)]
        [Bindable(true)]
        public virtual int Saturation { get { if ((ocx == null)) throw new InvalidActiveXStateException("Saturation", ActiveXInvokeKind.PropertyGet); return ocx.Saturation; } set { if ((ocx == null)) throw new InvalidActiveXStateException("Saturation", ActiveXInvokeKind.PropertySet); ocx.Saturation = value; } }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(45)]
        [Bindable(true)]
        public virtual Int16 SaturationControl { get { if ((ocx == null)) throw new InvalidActiveXStateException("SaturationControl", ActiveXInvokeKind.PropertyGet); return (Int16)ocx.SaturationControl; } set { if ((ocx == null)) throw new InvalidActiveXStateException("SaturationControl", ActiveXInvokeKind.PropertySet); ocx.SaturationControl = value; } }

        /// <summary>
        /// Wraps the COM Focus member under the name CtlFocus, so it does not share a name with the
        /// Focus method that Control already declares.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(30)]
        [Bindable(true)]
        public virtual int CtlFocus { get { if ((ocx == null)) throw new InvalidActiveXStateException("CtlFocus", ActiveXInvokeKind.PropertyGet); return ocx.Focus; } set { if ((ocx == null)) throw new InvalidActiveXStateException("CtlFocus", ActiveXInvokeKind.PropertySet); ocx.Focus = value; } }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(50)]
        [Bindable(true)]
        public virtual Int16 FocusControl { get { if ((ocx == null)) throw new InvalidActiveXStateException("FocusControl", ActiveXInvokeKind.PropertyGet); return (Int16)ocx.FocusControl; } set { if ((ocx == null)) throw new InvalidActiveXStateException("FocusControl", ActiveXInvokeKind.PropertySet); ocx.FocusControl = value; } }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(32)]
        [Bindable(true)]
        public virtual int Zoom { get { if ((ocx == null)) throw new InvalidActiveXStateException("Zoom", ActiveXInvokeKind.PropertyGet); return ocx.Zoom; } set { if ((ocx == null)) throw new InvalidActiveXStateException("Zoom", ActiveXInvokeKind.PropertySet); ocx.Zoom = value; } }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(52)]
        [Bindable(true)]
        public virtual Int16 ZoomControl { get { if ((ocx == null)) throw new InvalidActiveXStateException("ZoomControl", ActiveXInvokeKind.PropertyGet); return (Int16)ocx.ZoomControl; } set { if ((ocx == null)) throw new InvalidActiveXStateException("ZoomControl", ActiveXInvokeKind.PropertySet); ocx.ZoomControl = value; } }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(33)]
        [Bindable(true)]
        public virtual int Pan { get { if ((ocx == null)) throw new InvalidActiveXStateException("Pan", ActiveXInvokeKind.PropertyGet); return ocx.Pan; } set { if ((ocx == null)) throw new InvalidActiveXStateException("Pan", ActiveXInvokeKind.PropertySet); ocx.Pan = value; } }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(53)]
        [Bindable(true)]
        public virtual Int16 PanControl { get { if ((ocx == null)) throw new InvalidActiveXStateException("PanControl", ActiveXInvokeKind.PropertyGet); return (Int16)ocx.PanControl; } set { if ((ocx == null)) throw new InvalidActiveXStateException("PanControl", ActiveXInvokeKind.PropertySet); ocx.PanControl = value; } }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(34)]
        [Bindable(true)]
        public virtual int Tilt { get { if ((ocx == null)) throw new InvalidActiveXStateException("Tilt", ActiveXInvokeKind.PropertyGet); return ocx.Tilt; } set { if ((ocx == null)) throw new InvalidActiveXStateException("Tilt", ActiveXInvokeKind.PropertySet); ocx.Tilt = value; } }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(54)]
        [Bindable(true)]
        public virtual Int16 TiltControl { get { if ((ocx == null)) throw new InvalidActiveXStateException("TiltControl", ActiveXInvokeKind.PropertyGet); return (Int16)ocx.TiltControl; } set { if ((ocx == null)) throw new InvalidActiveXStateException("TiltControl", ActiveXInvokeKind.PropertySet); ocx.TiltControl = value; } }

        /// <summary>
        /// Temperature and the properties after it follow the same value and ...Control pairing
        /// with their own DispIds.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(135)]
        [Bindable(true)]
        public virtual int Temperature { get { if ((ocx == null)) throw new InvalidActiveXStateException("Temperature", ActiveXInvokeKind.PropertyGet); return ocx.Temperature; } set { if ((ocx == null)) throw new InvalidActiveXStateException("Temperature", ActiveXInvokeKind.PropertySet); ocx.Temperature = value; } }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(55)]
        [Bindable(true)]
        public virtual Int16 TemperatureControl { get { if ((ocx == null)) throw new InvalidActiveXStateException("TemperatureControl", ActiveXInvokeKind.PropertyGet); return (Int16)ocx.TemperatureControl; } set { if ((ocx == null)) throw new InvalidActiveXStateException("TemperatureControl", ActiveXInvokeKind.PropertySet); ocx.TemperatureControl = value; } }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(31)]
        [Bindable(true)]
        public virtual int OpticalFilter { get { if ((ocx == null)) throw new InvalidActiveXStateException("OpticalFilter", ActiveXInvokeKind.PropertyGet); return ocx.OpticalFilter; } set { if ((ocx == null)) throw new InvalidActiveXStateException("OpticalFilter", ActiveXInvokeKind.PropertySet); ocx.OpticalFilter = value; } }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(51)]
        [Bindable(true)]
        public virtual Int16 OpticalFilterControl { get { if ((ocx == null)) throw new InvalidActiveXStateException("OpticalFilterControl", ActiveXInvokeKind.PropertyGet); return (Int16)ocx.OpticalFilterControl; } set { if ((ocx == null)) throw new InvalidActiveXStateException("OpticalFilterControl", ActiveXInvokeKind.PropertySet); ocx.OpticalFilterControl = value; } }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(136)]
        [Bindable(true)]
        public virtual int TriggerDelay { get { if ((ocx == null)) throw new InvalidActiveXStateException("TriggerDelay", ActiveXInvokeKind.PropertyGet); return ocx.TriggerDelay; } set { if ((ocx == null)) throw new InvalidActiveXStateException("TriggerDelay", ActiveXInvokeKind.PropertySet); ocx.TriggerDelay = value; } }

        /// <summary>
        /// Converts with GetColorFromOleColor and GetOleColorFromColor like BackColor, but throws
        /// when ocx is null instead of falling back to a stored value.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(137)]
        [Bindable(true)]
        [ComAliasName("System.UInt32")]
        public virtual System.Drawing.Color WhiteShading { get { if ((ocx == null)) throw new InvalidActiveXStateException("WhiteShading", ActiveXInvokeKind.PropertyGet); return GetColorFromOleColor(ocx.WhiteShading); } set { if ((ocx == null)) throw new InvalidActiveXStateException("WhiteShading", ActiveXInvokeKind.PropertySet); ocx.WhiteShading = GetOleColorFromColor(value); } }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(57)]
        [Bindable(true)]
        public virtual Int16 WhiteShadingControl { get { if ((ocx == null)) throw new InvalidActiveXStateException("WhiteShadingControl", ActiveXInvokeKind.PropertyGet); return (Int16)ocx.WhiteShadingControl; } set { if ((ocx == null)) throw new InvalidActiveXStateException("WhiteShadingControl", ActiveXInvokeKind.PropertySet); ocx.WhiteShadingControl = value; } }

        /// <summary>
        /// OverlayColor uses the same OLE color conversion and is not marked Bindable.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(38)]
        [ComAliasName("System.UInt32")]
        public virtual System.Drawing.Color OverlayColor { get { if ((ocx == null)) throw new InvalidActiveXStateException("OverlayColor", ActiveXInvokeKind.PropertyGet); return GetColorFromOleColor(ocx.OverlayColor); } set { if ((ocx == null)) throw new InvalidActiveXStateException("OverlayColor", ActiveXInvokeKind.PropertySet); ocx.OverlayColor = GetOleColorFromColor(value); } }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(37)]
        public virtual bool Overlay { get { if ((ocx == null)) throw new InvalidActiveXStateException("Overlay", ActiveXInvokeKind.PropertyGet); return (bool)ocx.Overlay; } set { if ((ocx == null)) throw new InvalidActiveXStateException("Overlay", ActiveXInvokeKind.PropertySet); ocx.Overlay = value; } }

        /// <summary>
        /// Uses the same IFontDisp conversion as Font but throws on a null ocx.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(39)]
        [ComAliasName("stdole.IFontDisp")]
        public virtual System.Drawing.Font OverlayFont { get { if ((ocx == null)) throw new InvalidActiveXStateException("OverlayFont", ActiveXInvokeKind.PropertyGet); return (System.Drawing.Font)GetFontFromIFont(ocx.OverlayFont); } set { if ((ocx == null)) throw new InvalidActiveXStateException("OverlayFont", ActiveXInvokeKind.PropertySet); ocx.OverlayFont = (stdole.IFontDisp)GetIFontFromFont(value); } }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(58)]
        public virtual bool Alpha { get { if ((ocx == null)) throw new InvalidActiveXStateException("Alpha", ActiveXInvokeKind.PropertyGet); return (bool)ocx.Alpha; } set { if ((ocx == null)) throw new InvalidActiveXStateException("Alpha", ActiveXInvokeKind.PropertySet); ocx.Alpha = value; } }

        /// <summary>
        /// BkgCorrect is an Int16, and BkgName below is a string, cast from the COM value on read.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(109)]
        public virtual Int16 BkgCorrect { get { if ((ocx == null)) throw new InvalidActiveXStateException("BkgCorrect", ActiveXInvokeKind.PropertyGet); return (Int16)ocx.BkgCorrect; } set { if ((ocx == null)) throw new InvalidActiveXStateException("BkgCorrect", ActiveXInvokeKind.PropertySet); ocx.BkgCorrect = value; } }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(110)]
        public virtual String BkgName { get { if ((ocx == null)) throw new InvalidActiveXStateException("BkgName", ActiveXInvokeKind.PropertyGet); return (string)ocx.BkgName; } set { if ((ocx == null)) throw new InvalidActiveXStateException("BkgName", ActiveXInvokeKind.PropertySet); ocx.BkgName = value; } }

        /// <summary>
        /// HotPixelCorrect is an Int16 and HotPixelLevel below is an int, each forwarded unchanged.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(112)]
        public virtual Int16 HotPixelCorrect { get { if ((ocx == null)) throw new InvalidActiveXStateException("HotPixelCorrect", ActiveXInvokeKind.PropertyGet); return (Int16)ocx.HotPixelCorrect; } set { if ((ocx == null)) throw new InvalidActiveXStateException("HotPixelCorrect", ActiveXInvokeKind.PropertySet); ocx.HotPixelCorrect = value; } }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(113)]
        public virtual int HotPixelLevel { get { if ((ocx == null)) throw new InvalidActiveXStateException("HotPixelLevel", ActiveXInvokeKind.PropertyGet); return ocx.HotPixelLevel; } set { if ((ocx == null)) throw new InvalidActiveXStateException("HotPixelLevel", ActiveXInvokeKind.PropertySet); ocx.HotPixelLevel = value; } }

        /// <summary>
        /// FrameRate and FrameRateControl follow the value and ...Control pairing, at DispIds 139
        /// and 59.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(139)]
        [Bindable(true)]
        public virtual int FrameRate { get { if ((ocx == null)) throw new InvalidActiveXStateException("FrameRate", ActiveXInvokeKind.PropertyGet); return ocx.FrameRate; } set { if ((ocx == null)) throw new InvalidActiveXStateException("FrameRate", ActiveXInvokeKind.PropertySet); ocx.FrameRate = value; } }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(59)]
        [Bindable(true)]
        public virtual Int16 FrameRateControl { get { if ((ocx == null)) throw new InvalidActiveXStateException("FrameRateControl", ActiveXInvokeKind.PropertyGet); return (Int16)ocx.FrameRateControl; } set { if ((ocx == null)) throw new InvalidActiveXStateException("FrameRateControl", ActiveXInvokeKind.PropertySet); ocx.FrameRateControl = value; } }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(114)]
        public virtual Int16 TestPattern { get { if ((ocx == null)) throw new InvalidActiveXStateException("TestPattern", ActiveXInvokeKind.PropertyGet); return (Int16)ocx.TestPattern; } set { if ((ocx == null)) throw new InvalidActiveXStateException("TestPattern", ActiveXInvokeKind.PropertySet); ocx.TestPattern = value; } }

        /// <summary>
        /// These flag-style properties are read from the COM value, cast to Int16 or bool, and
        /// written back unchanged.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(115)]
        public virtual Int16 PIOSource { get { if ((ocx == null)) throw new InvalidActiveXStateException("PIOSource", ActiveXInvokeKind.PropertyGet); return (Int16)ocx.PIOSource; } set { if ((ocx == null)) throw new InvalidActiveXStateException("PIOSource", ActiveXInvokeKind.PropertySet); ocx.PIOSource = value; } }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(116)]
        public virtual bool SpatialFilter { get { if ((ocx == null)) throw new InvalidActiveXStateException("SpatialFilter", ActiveXInvokeKind.PropertyGet); return (bool)ocx.SpatialFilter; } set { if ((ocx == null)) throw new InvalidActiveXStateException("SpatialFilter", ActiveXInvokeKind.PropertySet); ocx.SpatialFilter = value; } }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(117)]
        public virtual Int16 NoiseReduction { get { if ((ocx == null)) throw new InvalidActiveXStateException("NoiseReduction", ActiveXInvokeKind.PropertyGet); return (Int16)ocx.NoiseReduction; } set { if ((ocx == null)) throw new InvalidActiveXStateException("NoiseReduction", ActiveXInvokeKind.PropertySet); ocx.NoiseReduction = value; } }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(118)]
        public virtual bool TriggerOverlap { get { if ((ocx == null)) throw new InvalidActiveXStateException("TriggerOverlap", ActiveXInvokeKind.PropertyGet); return (bool)ocx.TriggerOverlap; } set { if ((ocx == null)) throw new InvalidActiveXStateException("TriggerOverlap", ActiveXInvokeKind.PropertySet); ocx.TriggerOverlap = value; } }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(119)]
        public virtual bool TriggerPrecision { get { if ((ocx == null)) throw new InvalidActiveXStateException("TriggerPrecision", ActiveXInvokeKind.PropertyGet); return (bool)ocx.TriggerPrecision; } set { if ((ocx == null)) throw new InvalidActiveXStateException("TriggerPrecision", ActiveXInvokeKind.PropertySet); ocx.TriggerPrecision = value; } }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(120)]
        public virtual bool VDSync { get { if ((ocx == null)) throw new InvalidActiveXStateException("VDSync", ActiveXInvokeKind.PropertyGet); return (bool)ocx.VDSync; } set { if ((ocx == null)) throw new InvalidActiveXStateException("VDSync", ActiveXInvokeKind.PropertySet); ocx.VDSync = value; } }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(121)]
        public virtual bool ColorProcess { get { if ((ocx == null)) throw new InvalidActiveXStateException("ColorProcess", ActiveXInvokeKind.PropertyGet); return (bool)ocx.ColorProcess; } set { if ((ocx == null)) throw new InvalidActiveXStateException("ColorProcess", ActiveXInvokeKind.PropertySet); ocx.ColorProcess = value; } }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(122)]
        public virtual bool SeqShutter { get { if ((ocx == null)) throw new InvalidActiveXStateException("SeqShutter", ActiveXInvokeKind.PropertyGet); return (bool)ocx.SeqShutter; } set { if ((ocx == null)) throw new InvalidActiveXStateException("SeqShutter", ActiveXInvokeKind.PropertySet); ocx.SeqShutter = value; } }

        /// <summary>
        /// TriggerSource at DispId 35 is an int, separate from TriggerMode and TriggerPolarity
        /// above.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(35)]
        public virtual int TriggerSource { get { if ((ocx == null)) throw new InvalidActiveXStateException("TriggerSource", ActiveXInvokeKind.PropertyGet); return ocx.TriggerSource; } set { if ((ocx == null)) throw new InvalidActiveXStateException("TriggerSource", ActiveXInvokeKind.PropertySet); ocx.TriggerSource = value; } }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(36)]
        [Bindable(true)]
        public virtual int BitShift { get { if ((ocx == null)) throw new InvalidActiveXStateException("BitShift", ActiveXInvokeKind.PropertyGet); return ocx.BitShift; } set { if ((ocx == null)) throw new InvalidActiveXStateException("BitShift", ActiveXInvokeKind.PropertySet); ocx.BitShift = value; } }

        /// <summary>
        /// The Timeout value is forwarded unchanged. Its units are set by the control.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(13)]
        [Bindable(true)]
        public virtual int Timeout { get { if ((ocx == null)) throw new InvalidActiveXStateException("Timeout", ActiveXInvokeKind.PropertyGet); return ocx.Timeout; } set { if ((ocx == null)) throw new InvalidActiveXStateException("Timeout", ActiveXInvokeKind.PropertySet); ocx.Timeout = value; } }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(107)]
        [Bindable(true)]
        public virtual bool AntiTearing { get { if ((ocx == null)) throw new InvalidActiveXStateException("AntiTearing", ActiveXInvokeKind.PropertyGet); return (bool)ocx.AntiTearing; } set { if ((ocx == null)) throw new InvalidActiveXStateException("AntiTearing", ActiveXInvokeKind.PropertySet); ocx.AntiTearing = value; } }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(108)]
        [Bindable(true)]
        public virtual int Rotate { get { if ((ocx == null)) throw new InvalidActiveXStateException("Rotate", ActiveXInvokeKind.PropertyGet); return ocx.Rotate; } set { if ((ocx == null)) throw new InvalidActiveXStateException("Rotate", ActiveXInvokeKind.PropertySet); ocx.Rotate = value; } }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(111)]
        [Bindable(true)]
        public virtual bool MonitorSync { get { if ((ocx == null)) throw new InvalidActiveXStateException("MonitorSync", ActiveXInvokeKind.PropertyGet); return (bool)ocx.MonitorSync; } set { if ((ocx == null)) throw new InvalidActiveXStateException("MonitorSync", ActiveXInvokeKind.PropertySet); ocx.MonitorSync = value; } }

        /// <summary>
        /// IntegrateWnd is an int and Integrate below is an Int16. They are two independent COM
        /// properties.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(140)]
        [Bindable(true)]
        public virtual int IntegrateWnd { get { if ((ocx == null)) throw new InvalidActiveXStateException("IntegrateWnd", ActiveXInvokeKind.PropertyGet); return ocx.IntegrateWnd; } set { if ((ocx == null)) throw new InvalidActiveXStateException("IntegrateWnd", ActiveXInvokeKind.PropertySet); ocx.IntegrateWnd = value; } }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(141)]
        [Bindable(true)]
        public virtual Int16 Integrate { get { if ((ocx == null)) throw new InvalidActiveXStateException("Integrate", ActiveXInvokeKind.PropertyGet); return (Int16)ocx.Integrate; } set { if ((ocx == null)) throw new InvalidActiveXStateException("Integrate", ActiveXInvokeKind.PropertySet); ocx.Integrate = value; } }

        /// <summary>
        /// Last mapped property, cast to Int16 on read like the other ...Mode and ...Control
        /// values.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(142)]
        [Bindable(true)]
        public virtual Int16 LUTMode { get { if ((ocx == null)) throw new InvalidActiveXStateException("LUTMode", ActiveXInvokeKind.PropertyGet); return (Int16)ocx.LUTMode; } set { if ((ocx == null)) throw new InvalidActiveXStateException("LUTMode", ActiveXInvokeKind.PropertySet); ocx.LUTMode = value; } }
        #endregion

        /// <summary>
        /// AxHost calls this to hook up events after AttachInterfaces, so ocx should already be set
        /// here. The sink gets this wrapper so it can reach the RaiseOn methods.
        /// </summary>
        protected override void CreateSink()
        {
            // If building the sink or the ConnectionPointCookie throws, the exception is discarded
            // and no events arrive. The cookie then stays null.
            try { eventMulticaster = new AxCalreviaDCAMEventMulticaster(this); cookie = new ConnectionPointCookie(ocx, eventMulticaster, typeof(CyveZo._ICalreviaDCAMEvents)); } catch { }
        }

        /// <summary>
        /// Undoes CreateSink by disconnecting through the cookie.
        /// </summary>
        protected override void DetachSink()
        {
            // If CreateSink never produced a cookie, the call fails and that exception is
            // discarded too.
            try { cookie.Disconnect(); } catch { }
        }

        /// <summary>
        /// AxHost calls this once the native control exists. It is the only place ocx is assigned.
        /// </summary>
        protected override void AttachInterfaces()
        {
            // GetOcx returns the native object, and the cast gives the typed interface. If it
            // throws, the exception is discarded, ocx stays null, and every wrapper then throws
            // InvalidActiveXStateException.
            try { ocx = (CyveZo.ICalreviaDCAM)GetOcx(); } catch { }
        }

        //Delegates to event handlers for the container
        internal void RaiseOnFrameAcquired(object sender, EventArgs e)
        { if (FrameAcquired != null) { FrameAcquired(sender, e); } }

        /// <summary>
        /// Each RaiseOn method checks its event for subscribers and invokes it with the sender and
        /// arguments it was given. They are internal, so only code in this assembly can fire the
        /// public events.
        /// </summary>
        internal void RaiseOnTimeoutEvent(object sender, EventArgs e)
        { if (TimeoutEvent != null) { TimeoutEvent(sender, e); } }

        /// <summary>
        /// Fires FrameDropped with plain EventArgs and does nothing when no handler is attached.
        /// </summary>
        internal void RaiseOnFrameDropped(object sender, EventArgs e)
        { if (FrameDropped != null) { FrameDropped(sender, e); } }

        /// <summary>
        /// Passes the typed mouse-down argument object through unchanged to MouseDownEvent
        /// subscribers.
        /// </summary>
        internal void RaiseOnMouseDownEvent(object sender, _ICalreviaDCAMEvents_MouseDownEvent e)
        { if (MouseDownEvent != null) { MouseDownEvent(sender, e); } }

        /// <summary>
        /// Same as RaiseOnMouseDownEvent, but for MouseUpEvent.
        /// </summary>
        internal void RaiseOnMouseUpEvent(object sender, _ICalreviaDCAMEvents_MouseUpEvent e)
        { if (MouseUpEvent != null) { MouseUpEvent(sender, e); } }

        /// <summary>
        /// Forwards MouseMoveEvent arguments unchanged. It is skipped when no handler is attached.
        /// </summary>
        internal void RaiseOnMouseMoveEvent(object sender, _ICalreviaDCAMEvents_MouseMoveEvent e)
        { if (MouseMoveEvent != null) { MouseMoveEvent(sender, e); } }

        /// <summary>
        /// Raises this class's Scroll event with its typed argument object.
        /// </summary>
        internal void RaiseOnScroll(object sender, _ICalreviaDCAMEvents_ScrollEvent e)
        { if (Scroll != null) { Scroll(sender, e); } }

        /// <summary>
        /// Fires FormatChanged with plain EventArgs.
        /// </summary>
        internal void RaiseOnFormatChanged(object sender, EventArgs e)
        { if (FormatChanged != null) { FormatChanged(sender, e); } }

        /// <summary>
        /// Forwards the double-click argument object to MouseDblClick handlers.
        /// </summary>
        internal void RaiseOnMouseDblClick(object sender, _ICalreviaDCAMEvents_MouseDblClickEvent e)
        { if (MouseDblClick != null) { MouseDblClick(sender, e); } }

        /// <summary>
        /// FrameAcquiredX has its own raise method and subscriber list, separate from
        /// FrameAcquired.
        /// </summary>
        internal void RaiseOnFrameAcquiredX(object sender, EventArgs e)
        { if (FrameAcquiredX != null) { FrameAcquiredX(sender, e); } }

        /// <summary>
        /// Passes the typed plug argument to CameraPlugged handlers.
        /// </summary>
        internal void RaiseOnCameraPlugged(object sender, _ICalreviaDCAMEvents_CameraPluggedEvent e)
        { if (CameraPlugged != null) { CameraPlugged(sender, e); } }

        /// <summary>
        /// Passes the typed unplug argument to CameraUnplugged handlers.
        /// </summary>
        internal void RaiseOnCameraUnplugged(object sender, _ICalreviaDCAMEvents_CameraUnpluggedEvent e)
        { if (CameraUnplugged != null) { CameraUnplugged(sender, e); } }

        /// <summary>
        /// Forwards FrameLoaded arguments without reading them.
        /// </summary>
        internal void RaiseOnFrameLoaded(object sender, _ICalreviaDCAMEvents_FrameLoadedEvent e)
        { if (FrameLoaded != null) { FrameLoaded(sender, e); } }

        /// <summary>
        /// Forwards FrameRecorded arguments without reading them.
        /// </summary>
        internal void RaiseOnFrameRecorded(object sender, _ICalreviaDCAMEvents_FrameRecordedEvent e)
        { if (FrameRecorded != null) { FrameRecorded(sender, e); } }

        /// <summary>
        /// Raises CaptureCompleted with its typed argument object.
        /// </summary>
        internal void RaiseOnCaptureCompleted(object sender, _ICalreviaDCAMEvents_CaptureCompletedEvent e)
        { if (CaptureCompleted != null) { CaptureCompleted(sender, e); } }

        /// <summary>
        /// Raises PlayCompleted with its typed argument object.
        /// </summary>
        internal void RaiseOnPlayCompleted(object sender, _ICalreviaDCAMEvents_PlayCompletedEvent e)
        { if (PlayCompleted != null) { PlayCompleted(sender, e); } }

        /// <summary>
        /// Fires RawFrameAcquired with plain EventArgs.
        /// </summary>
        internal void RaiseOnRawFrameAcquired(object sender, EventArgs e)
        { if (RawFrameAcquired != null) { RawFrameAcquired(sender, e); } }

        /// <summary>
        /// Last raise method. It fires FrameReady when at least one handler is attached.
        /// </summary>
        internal void RaiseOnFrameReady(object sender, EventArgs e)
        { if (FrameReady != null) { FrameReady(sender, e); } }

    }
}
