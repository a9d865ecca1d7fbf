/*
 * Declares the managed view of a COM camera control: one dual interface whose members the runtime
 * forwards to the native object, and a plain interface listing the events the control raises.
 * Callers set the camera up through int or float value properties, short companion Control
 * properties and matching Min and Max methods, then read frames back as VARIANT-wrapped objects,
 * ints or pictures, draw overlays, and record or replay sequences. No member has a managed body,
 * so every call crosses into the control, and a failing HRESULT comes back as an exception rather
 * than a return code. Member order and DispIds must stay as declared, because early-bound calls
 * use slot position and late-bound calls use the ids.
 */
namespace CyveZo
{
    using System;
    using System.Runtime.InteropServices;
    using stdole;
    
    
    /// <summary>
    /// The Guid ties this interface to the control's interface identity, ComImport tells the
    /// runtime the type is implemented natively, and TypeLibType 4160 is FDual plus FDispatchable
    /// (64 + 4096). With no InterfaceType attribute the runtime treats it as dual, so the vtable
    /// holds the seven IUnknown and IDispatch slots, then these members in declaration order, each
    /// property's get before its set. Inserting, removing or reordering a member shifts every later
    /// slot. Changing a DispId breaks callers that bind by id. Bool parameters and results marshal
    /// as VARIANT_BOOL.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("F762827C-CF21-4350-996F-A4BC012B8D39")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4160)))]
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.ComConversionLossAttribute()]
    public interface ICalreviaDCAM
    {
        
        /// <summary>
        /// Shares DispId -512, the standard OLE font id, with the Font property further down, so
        /// both reach one font on the control. The let_ prefix and SpecialName mark it as the
        /// by-value put form that sits beside the property's set accessor. It is the first member,
        /// so it takes the first slot after IDispatch. Moving it would shift every later slot.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-512)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        void let_Font([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.IFontDisp")] stdole.IFontDisp pFont);
        
        /// <summary>
        /// Returns a short rather than void, so any status the control reports arrives as a 16-bit
        /// value. A failing HRESULT throws before any value is returned, so a caller never sees a
        /// short from a call that failed at the COM level.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        short Grab();
        
        /// <summary>
        /// DispId -552 is the standard OLE id for a control's about box, so a container invoking
        /// that id late-bound reaches this member. It takes nothing and returns nothing. Whatever
        /// the control shows is its own UI.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-552)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void AboutBox();
        
        /// <summary>
        /// Shares DispId 39 with the OverlayFont property, just as let_Font shares -512 with Font.
        /// Either route sets the one overlay font, which the Overlay* text methods and the overlay
        /// layer draw with. Keep both declarations in place, since each occupies its own vtable
        /// slot.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(39)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        void let_OverlayFont([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.IFontDisp")] stdole.IFontDisp pFont);
        
        /// <summary>
        /// Starts the range getters. Each setting's bounds come from a Min and Max pair with
        /// consecutive DispIds, here 97 and 98 for FrameRate. To keep a requested value inside the
        /// range, read both and clamp: with bounds 1 and 60, a request of 75 becomes 60 and a
        /// request of 0 becomes 1.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(97)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetFrameRateMin();
        
        /// <summary>
        /// Upper bound for the int FrameRate property, whose companion is the short
        /// FrameRateControl. Both bounds and the property are int, so clamping needs no conversion,
        /// unlike the float Rate property, which has no Min/Max pair of its own here.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(98)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetFrameRateMax();
        
        /// <summary>
        /// Lower bound for the int Brightness property (DispId 20), which is paired with the short
        /// BrightnessControl property (DispId 40). These ids, 60 and 61, are only for late binding.
        /// The slot a call uses comes from this declaration's position.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(60)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetBrightnessMin();
        
        /// <summary>
        /// Nothing on the managed side caches a bound: each call goes to the control. After
        /// changing Camera or Mode, read the range again rather than reusing numbers taken before
        /// the change.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(61)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetBrightnessMax();
        
        /// <summary>
        /// These bounds are named Exposure, while the settable properties nearby are the int
        /// AutoExposureRef and the short AutoExposure. The interface itself links them only by
        /// name, so check which property a range is applied to.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(62)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetExposureMin();
        
        /// <summary>
        /// Upper bound in the Exposure pair. Reading Min and Max takes two separate calls to the
        /// control, and neither is atomic with the other or with a later property set.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(63)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetExposureMax();
        
        /// <summary>
        /// Lower bound for the int Sharpness property (DispId 22), whose short companion is
        /// SharpnessControl (DispId 42). The value, companion and bounds use the same number
        /// pattern, 2x, 4x and 6x, for most of the image settings below.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(64)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetSharpnessMin();
        
        /// <summary>
        /// Upper bound for Sharpness. Like every bound here it is an int, so a clamp such as
        /// Math.Min(Math.Max(v, min), max) needs no casts for the int properties.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(65)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetSharpnessMax();
        
        /// <summary>
        /// A single bound pair covers two int properties, WhiteBalanceUB and WhiteBalanceVR, and
        /// one short WhiteBalanceControl. Nothing in the signatures separates the range for each
        /// component, so the same Min and Max serve both.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(66)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetWhiteBalanceMin();
        
        /// <summary>
        /// Upper bound for both white-balance components. When clamping, apply it to WhiteBalanceUB
        /// and WhiteBalanceVR separately, since each is its own int property with its own DispId
        /// (23 and 123).
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(67)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetWhiteBalanceMax();
        
        /// <summary>
        /// Lower bound for the int Hue property (DispId 24), with HueControl as its short companion
        /// (DispId 44).
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(68)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetHueMin();
        
        /// <summary>
        /// Upper bound for Hue. The int result can be negative as well as positive, so the clamp
        /// code should not assume a range that starts at zero.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(69)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetHueMax();
        
        /// <summary>
        /// Lower bound for the int Saturation property (DispId 25), paired with the short
        /// SaturationControl (DispId 45).
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(70)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetSaturationMin();
        
        /// <summary>
        /// Upper bound for Saturation. Reading it costs one call into the control.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(71)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetSaturationMax();
        
        /// <summary>
        /// Lower bound for the int Gamma property (DispId 26), whose companion is the short
        /// GammaControl (DispId 46).
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(72)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetGammaMin();
        
        /// <summary>
        /// Upper bound for Gamma. It is an integer, so any fractional gamma the control supports is
        /// expressed on whatever integer scale it uses.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(73)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetGammaMax();
        
        /// <summary>
        /// Lower bound for the int Shutter property (DispId 27), paired with the short
        /// ShutterControl (DispId 47). SetSlopeExposure and the feature-name methods are separate
        /// routes that take their own values.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(74)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetShutterMin();
        
        /// <summary>
        /// Upper bound for Shutter, returned as an int like the property itself.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(75)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetShutterMax();
        
        /// <summary>
        /// Lower bound for the int Gain property (DispId 28), with the short GainControl as its
        /// companion (DispId 48). SetGains takes per-colour float gains and is a separate route.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(76)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetGainMin();
        
        /// <summary>
        /// Upper bound for Gain. Note it is an int, while the values SetGains takes are floats.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(77)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetGainMax();
        
        /// <summary>
        /// Lower bound for the int Iris property (DispId 29), paired with the short IrisControl
        /// (DispId 49).
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(78)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetIrisMin();
        
        /// <summary>
        /// Upper bound for Iris.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(79)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetIrisMax();
        
        /// <summary>
        /// Lower bound for the int Focus property (DispId 30), with the short FocusControl (DispId
        /// 50) as its companion.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(80)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetFocusMin();
        
        /// <summary>
        /// Upper bound for Focus. The Focus bounds take DispIds 80 and 81, and OpticalFilter's 82
        /// and 83 are declared further down, so the id sequence and the slot sequence diverge from
        /// here on.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(81)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetFocusMax();
        
        /// <summary>
        /// Lower bound for the int Zoom property (DispId 32), paired with the short ZoomControl
        /// (DispId 52). It uses DispId 84 although it is declared before the 82 pair, which matters
        /// to late binding only.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(84)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetZoomMin();
        
        /// <summary>
        /// Upper bound for Zoom.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(85)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetZoomMax();
        
        /// <summary>
        /// Lower bound for the int Pan property (DispId 33), paired with the short PanControl
        /// (DispId 53). As an int it can hold a negative bound.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(86)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetPanMin();
        
        /// <summary>
        /// Upper bound for Pan.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(87)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetPanMax();
        
        /// <summary>
        /// Lower bound for the int Tilt property (DispId 34), paired with the short TiltControl
        /// (DispId 54).
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(88)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetTiltMin();
        
        /// <summary>
        /// Upper bound for Tilt.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(89)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetTiltMax();
        
        /// <summary>
        /// Declared after Tilt's 88 and 89 but carrying DispIds 82 and 83. Its vtable slot follows
        /// this position, and its late-bound id follows the number, so move neither. It bounds the
        /// int OpticalFilter property, paired with the short OpticalFilterControl.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(82)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetOpticalFilterMin();
        
        /// <summary>
        /// Upper bound for OpticalFilter.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(83)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetOpticalFilterMax();
        
        /// <summary>
        /// Lower bound for the int TriggerDelay property (DispId 136). Unlike most settings here,
        /// that property has no short Control companion.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(93)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetTriggerDelayMin();
        
        /// <summary>
        /// Upper bound for TriggerDelay.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(94)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetTriggerDelayMax();
        
        /// <summary>
        /// Lower bound tied by name to WhiteShading, but that property is a uint carrying an
        /// OLE_COLOR while this bound is an int. An int bound of -1 cast to uint becomes
        /// 4294967295, so convert with care when comparing the two.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(95)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetWhiteShadingMin();
        
        /// <summary>
        /// Upper bound for WhiteShading. It has the same int-versus-uint difference as the Min
        /// method, and a short companion WhiteShadingControl.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(96)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetWhiteShadingMax();
        
        /// <summary>
        /// All three arguments are plain ints passed in by value. pData is an int rather than an
        /// array or IntPtr, so the marshaler neither pins nor fills any managed buffer; what
        /// happens to data depends only on what the control does with that number. offset and
        /// nBytes cap one call at int.MaxValue.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(196)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void ReadBlock([System.Runtime.InteropServices.InAttribute()] int offset, [System.Runtime.InteropServices.InAttribute()] int pData, [System.Runtime.InteropServices.InAttribute()] int nBytes);
        
        /// <summary>
        /// Mirrors ReadBlock under DispId 197. nBytes carries no In attribute, but a by-value int
        /// is only ever passed in, so it marshals exactly like the other two arguments.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(197)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void WriteBlock([System.Runtime.InteropServices.InAttribute()] int offset, [System.Runtime.InteropServices.InAttribute()] int pData, int nBytes);
        
        /// <summary>
        /// The VARIANT result becomes a managed object whose runtime type the control chooses.
        /// Omitting isPointer passes false. Test the type, for example whether it is an array,
        /// before casting, because a wrong cast throws InvalidCastException after the call has
        /// already succeeded.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(198)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)]
        object GetRawData([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(false)] bool isPointer);
        
        /// <summary>
        /// x, y, sx and sy are shorts, so no window can start at or reach past 32767. An int such
        /// as 40000 cast to short wraps to -25536 in unchecked code. SetImageWindow takes only x, y
        /// and a VARIANT, so any size written back must come from the value itself.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(199)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)]
        object GetImageWindow([System.Runtime.InteropServices.InAttribute()] short x, [System.Runtime.InteropServices.InAttribute()] short y, [System.Runtime.InteropServices.InAttribute()] short sx, [System.Runtime.InteropServices.InAttribute()] short sy);
        
        /// <summary>
        /// Returns one pixel as an int. GetRGBPixel returns a VARIANT for the same coordinates. As
        /// with every pixel method here, the coordinates are shorts, so images wider than 32767
        /// cannot be addressed through it.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(200)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetPixel([System.Runtime.InteropServices.InAttribute()] short x, [System.Runtime.InteropServices.InAttribute()] short y);
        
        /// <summary>
        /// The colour pixel comes back as a VARIANT, not three ints. Unwrap it by runtime type
        /// before reading components, and expect a separate call into the control for each pixel.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(201)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)]
        object GetRGBPixel([System.Runtime.InteropServices.InAttribute()] short x, [System.Runtime.InteropServices.InAttribute()] short y);
        
        /// <summary>
        /// Reads one row, with y given as a short, and returns it as a VARIANT. GetComponentLine
        /// reads the same row for a single component. Looping over every row costs one call into
        /// the control per row, against a single call for GetImageData.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(202)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)]
        object GetImageLine([System.Runtime.InteropServices.InAttribute()] short y);
        
        /// <summary>
        /// component is a short index in the control's own numbering. The same short component
        /// parameter appears in GetComponentData, GetHistogram and GetImageStat, so one value
        /// chosen by a caller can be passed to all four.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(203)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)]
        object GetComponentLine([System.Runtime.InteropServices.InAttribute()] short y, [System.Runtime.InteropServices.InAttribute()] short component);
        
        /// <summary>
        /// Whole-frame counterpart of GetImageLine, in a single call. GetWidth, GetHeight and
        /// GetBytesPerPixel give the figures for checking a returned byte array: 640 × 480 at 3
        /// bytes per pixel spans 921600 bytes.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(204)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)]
        object GetImageData();
        
        /// <summary>
        /// Whole-frame read limited to one component, returned as a VARIANT. It takes the same
        /// short component index as GetComponentLine.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(205)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)]
        object GetComponentData([System.Runtime.InteropServices.InAttribute()] short component);
        
        /// <summary>
        /// Returns a VARIANT rather than the IntPtr that GetItemList returns. Whatever it holds
        /// must be unwrapped by type test before it can be used, and x and y are shorts like the
        /// other pixel coordinates.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(206)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)]
        object GetImagePointer([System.Runtime.InteropServices.InAttribute()] short x, [System.Runtime.InteropServices.InAttribute()] short y);
        
        /// <summary>
        /// filepath goes to the control as a BSTR. Omitting compression passes 0. Writing the file
        /// is done entirely by the control. If the control reports failure through its HRESULT, the
        /// call throws, and nothing on the managed side checks the path first.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(207)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SaveImage([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string filepath, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(0)] int compression);
        
        /// <summary>
        /// newVal arrives at the control as a VARIANT_BOOL, -1 for true and 0 for false. The
        /// trigger setup it works with is spread across the Trigger, TriggerMode, TriggerSource,
        /// TriggerPolarity and TriggerDelay properties.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(208)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SoftTrigger([System.Runtime.InteropServices.InAttribute()] bool newVal);
        
        /// <summary>
        /// Width in pixels as an int. Any value above 32767 could not be passed back through the
        /// short coordinates of the pixel and window methods.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(210)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetWidth();
        
        /// <summary>
        /// Height as an int. Rows are addressed through short y arguments, so the same 32767
        /// ceiling applies as for GetWidth.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(211)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetHeight();
        
        /// <summary>
        /// Together with GetWidth and GetHeight, this gives a frame's byte size: 1024 × 768 at 2
        /// bytes per pixel is 1572864 bytes. GetBitsPerChannel reports a separate figure.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(212)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetBytesPerPixel();
        
        /// <summary>
        /// address and result are both 32-bit signed ints. A register value with its top bit set
        /// reads back negative: 0x80000000 arrives as -2147483648. Cast it with
        /// unchecked((uint)value) to see it unsigned.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(213)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int ReadRegister([System.Runtime.InteropServices.InAttribute()] int address);
        
        /// <summary>
        /// Val is a signed int. To write 0xFFFFFFFF held in a uint, pass
        /// unchecked((int)0xFFFFFFFFu), which is -1. A checked cast of that uint would throw
        /// OverflowException before the call is made.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(214)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void WriteRegister([System.Runtime.InteropServices.InAttribute()] int address, [System.Runtime.InteropServices.InAttribute()] int Val);
        
        /// <summary>
        /// Returns a VARIANT that callers unwrap by type. The Camera property takes an int, so
        /// convert any index taken from this list to int before assigning it.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(215)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)]
        object GetCameraList();
        
        /// <summary>
        /// Returns a VARIANT for the mode list. The int Mode property and the short Mode argument
        /// of IsVideoModeAvailable are the places such values are used, and the short one wraps
        /// values above 32767.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(216)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)]
        object GetModeList();
        
        /// <summary>
        /// Returns a VARIANT for the rate list. Rate is a float property, so convert entries to
        /// float before assigning. FrameRate is a separate int property with its own bounds.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(217)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)]
        object GetRateList();
        
        /// <summary>
        /// Returns a VARIANT for the trigger list. TriggerMode and TriggerSource are the int
        /// properties nearby that take trigger-related values.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(218)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)]
        object GetTriggerList();
        
        /// <summary>
        /// filepath goes as a BSTR. timelapse and playrate are floats that default to 0F when
        /// omitted. StopCapture (DispId 220) is the matching call, and the event interface declares
        /// CaptureCompleted with an int frames count.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(219)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void StartCapture([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string filepath, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(0F)] float timelapse, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(0F)] float playrate);
        
        /// <summary>
        /// Counterpart of StartCapture, with no arguments and no result. Any failure the control
        /// reports through its HRESULT surfaces as an exception.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(220)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void StopCapture();
        
        /// <summary>
        /// channel is a short. GetMaxChannel returns a short of the same width, so no conversion is
        /// needed when looping up to it.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(221)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void LoadChannel([System.Runtime.InteropServices.InAttribute()] short channel);
        
        /// <summary>
        /// Writes to the given short channel. It takes the same channel numbering as LoadChannel,
        /// so a value saved here can be passed back there.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(222)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SaveChannel([System.Runtime.InteropServices.InAttribute()] short channel);
        
        /// <summary>
        /// Returns a short. Used as a loop limit together with LoadChannel or SaveChannel, it needs
        /// no cast.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(223)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        short GetMaxChannel();
        
        /// <summary>
        /// Read half of a short value that is exposed as a method pair rather than a property. Each
        /// read is its own call into the control.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(224)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        short GetIsoSpeed();
        
        /// <summary>
        /// Write half of the pair with GetIsoSpeed. Passing an int literal needs an explicit short
        /// cast, and values outside -32768 to 32767 wrap under unchecked conversion.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(225)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SetIsoSpeed([System.Runtime.InteropServices.InAttribute()] short value);
        
        /// <summary>
        /// Omitting both arguments passes EnableCamList true and Page 0. Page is a short, so a page
        /// index held in an int needs a cast.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(226)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void ShowProperties([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(true)] bool EnableCamList, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(((short)(0)))] short Page);
        
        /// <summary>
        /// Returns an int. Its meaning is fixed by the control, and the interface adds no wrapper
        /// or release call around it.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(227)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetDIB();
        
        /// <summary>
        /// Takes a short origin and a VARIANT, and nothing else. Any size comes from the VARIANT's
        /// own shape, so the usual input is a value of the kind GetImageWindow returns. An int[]
        /// becomes a SAFEARRAY of 4-byte ints, so the element type chosen decides what the control
        /// receives.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(228)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SetImageWindow([System.Runtime.InteropServices.InAttribute()] short x, [System.Runtime.InteropServices.InAttribute()] short y, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object value);
        
        /// <summary>
        /// Returns a VARIANT for trigger details. Unwrap it by runtime type before reading.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(229)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)]
        object GetTriggerInfo();
        
        /// <summary>
        /// Returns a VARIANT, like the other info and list getters. Its contents are set by the
        /// control.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(230)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)]
        object GetF7Info();
        
        /// <summary>
        /// Marshaled as an interface pointer, so the caller receives an IPictureDisp COM reference.
        /// Its runtime callable wrapper keeps the native picture alive until released or collected,
        /// so repeated calls in a loop may hold many pictures at once unless each is released.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(231)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [return: System.Runtime.InteropServices.ComAliasNameAttribute("stdole.IPictureDisp")]
        stdole.IPictureDisp GetPicture();
        
        /// <summary>
        /// Takes no arguments and returns nothing. Any redraw it triggers happens inside the
        /// control.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(232)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void Draw();
        
        /// <summary>
        /// Overlay shapes take short corner coordinates and an optional short Width that defaults
        /// to 1. None of the Overlay* methods takes a colour, so colour and font come from the
        /// OverlayColor and OverlayFont properties.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(235)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void OverlayRectangle([System.Runtime.InteropServices.InAttribute()] short StartX, [System.Runtime.InteropServices.InAttribute()] short StartY, [System.Runtime.InteropServices.InAttribute()] short EndX, [System.Runtime.InteropServices.InAttribute()] short EndY, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(((short)(1)))] short Width);
        
        /// <summary>
        /// Same argument layout as OverlayRectangle, with the ellipse given by its start and end
        /// corners. Omitting Width passes 1.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(236)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void OverlayEllipse([System.Runtime.InteropServices.InAttribute()] short StartX, [System.Runtime.InteropServices.InAttribute()] short StartY, [System.Runtime.InteropServices.InAttribute()] short EndX, [System.Runtime.InteropServices.InAttribute()] short EndY, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(((short)(1)))] short Width);
        
        /// <summary>
        /// Same layout again. The line runs from StartX, StartY to EndX, EndY, and omitting Width
        /// passes 1.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(237)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void OverlayLine([System.Runtime.InteropServices.InAttribute()] short StartX, [System.Runtime.InteropServices.InAttribute()] short StartY, [System.Runtime.InteropServices.InAttribute()] short EndX, [System.Runtime.InteropServices.InAttribute()] short EndY, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(((short)(1)))] short Width);
        
        /// <summary>
        /// str goes as a BSTR and is placed at short x, y. The text is drawn in the font set
        /// through OverlayFont or let_OverlayFont.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(238)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void OverlayText([System.Runtime.InteropServices.InAttribute()] short x, [System.Runtime.InteropServices.InAttribute()] short y, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string str);
        
        /// <summary>
        /// Clears what the Overlay* calls have drawn. DrawAlphaClear is the separate clear for the
        /// DrawAlpha* family.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(239)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void OverlayClear();
        
        /// <summary>
        /// Marks a single point at short x, y. It takes no Width, unlike the other Overlay shapes.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(240)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void OverlayPixel([System.Runtime.InteropServices.InAttribute()] short x, [System.Runtime.InteropServices.InAttribute()] short y);
        
        /// <summary>
        /// value2 defaults to 0 when omitted. GetSlopeExposure reads the pair back.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(241)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SetSlopeExposure([System.Runtime.InteropServices.InAttribute()] int value1, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(0)] int value2);
        
        /// <summary>
        /// value1 is required and value2 defaults to 0. GetSlopeReset is the read counterpart.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(242)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SetSlopeReset([System.Runtime.InteropServices.InAttribute()] int value1, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(0)] int value2);
        
        /// <summary>
        /// value1 and value2 are both passed by ref and come back from the control. Both must be real
        /// variables even though value2 is marked optional.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(243)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void GetSlopeExposure([System.Runtime.InteropServices.InAttribute()] ref int value1, [System.Runtime.InteropServices.OptionalAttribute()] ref int value2);
        
        /// <summary>
        /// Read counterpart of SetSlopeReset. Both arguments are ref ints, so C# needs definitely
        /// assigned variables, and their contents after the call are whatever the control wrote.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(244)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void GetSlopeReset([System.Runtime.InteropServices.InAttribute()] ref int value1, [System.Runtime.InteropServices.OptionalAttribute()] ref int value2);
        
        /// <summary>
        /// Omitting the optional arguments passes StartX 0, StartY 0, Width 100 and Height 100, so
        /// SetWOI(2) sends 2, 0, 0, 100, 100. All five are shorts. GetWOI reads a window back by
        /// the same Window number.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(245)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SetWOI([System.Runtime.InteropServices.InAttribute()] short Window, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(((short)(0)))] short StartX, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(((short)(0)))] short StartY, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(((short)(100)))] short Width, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(((short)(100)))] short Height);
        
        /// <summary>
        /// The bool result reports on the window. The ref values are meaningful only when it is
        /// true.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(246)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool GetWOI([System.Runtime.InteropServices.InAttribute()] short Window, [System.Runtime.InteropServices.OptionalAttribute()] ref short StartX, [System.Runtime.InteropServices.OptionalAttribute()] ref short StartY, [System.Runtime.InteropServices.OptionalAttribute()] ref short Width, [System.Runtime.InteropServices.OptionalAttribute()] ref short Height);
        
        /// <summary>
        /// Percent is an int. Nothing here bounds it before the call, so any check against a
        /// percent range is left to the control.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(247)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SetMeteringArea([System.Runtime.InteropServices.InAttribute()] int Percent);
        
        /// <summary>
        /// The nine weights go in the order w00, w01, w02, w10 … w22, row by row according to their
        /// indices. Swapping the row and column indices between arguments would send the transposed
        /// matrix. Each weight is a float.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(248)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SetSpatialMatrix([System.Runtime.InteropServices.InAttribute()] float w00, [System.Runtime.InteropServices.InAttribute()] float w01, [System.Runtime.InteropServices.InAttribute()] float w02, [System.Runtime.InteropServices.InAttribute()] float w10, [System.Runtime.InteropServices.InAttribute()] float w11, [System.Runtime.InteropServices.InAttribute()] float w12, [System.Runtime.InteropServices.InAttribute()] float w20, [System.Runtime.InteropServices.InAttribute()] float w21, [System.Runtime.InteropServices.InAttribute()] float w22);
        
        /// <summary>
        /// Six float weights, in the order Rg, Rb, Gr, Gb, Br, Bg: each of R, G and B paired with
        /// the other two. The argument order is fixed by the signature, so mapping from a matrix
        /// must follow this order exactly.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(249)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SetColorMatrix([System.Runtime.InteropServices.InAttribute()] float Rg, [System.Runtime.InteropServices.InAttribute()] float Rb, [System.Runtime.InteropServices.InAttribute()] float Gr, [System.Runtime.InteropServices.InAttribute()] float Gb, [System.Runtime.InteropServices.InAttribute()] float Br, [System.Runtime.InteropServices.InAttribute()] float Bg);
        
        /// <summary>
        /// Channels is wrapped into a VARIANT by its runtime type: an int[] becomes a SAFEARRAY of
        /// 4-byte ints and a short[] a SAFEARRAY of 2-byte ints, so the array type a caller picks
        /// decides what the control receives.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(170)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SetSeqChannels([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object Channels);
        
        /// <summary>
        /// Returns a native pointer plus an element count in count, which is passed by ref. The memory belongs to the
        /// control. Copy the data out using count and do not free the pointer from managed code.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(250)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        System.IntPtr GetItemList([System.Runtime.InteropServices.InAttribute()] int item, ref int count);
        
        /// <summary>
        /// Returns an int. The interface gives its values no names, so callers interpret it as the
        /// control defines.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(251)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int IsControls();
        
        /// <summary>
        /// Returns the PIO state as a 32-bit int. Bits are tested with masks, for example (v &amp;
        /// 0x4) != 0 for bit 2.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(252)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int ReadPIO();
        
        /// <summary>
        /// Takes the whole int at once. To change one bit, read with ReadPIO, mask, and write back,
        /// e.g. v | 0x4 sets bit 2, and nothing here makes that sequence atomic.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(253)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void WritePIO([System.Runtime.InteropServices.InAttribute()] int value);
        
        /// <summary>
        /// settings goes as a BSTR. Omitting it passes the default "9600,N,8,1" string, a
        /// comma-separated settings form.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(254)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SetSIO([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute("9600,N,8,1")] string settings);
        
        /// <summary>
        /// Both count and Timeout are required, as Timeout carries no default here, unlike
        /// WriteSIO. The result comes back as a BSTR string. Timeout has no In attribute, but as a
        /// by-value int it is only passed in.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(255)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string ReadSIO([System.Runtime.InteropServices.InAttribute()] int count, int Timeout);
        
        /// <summary>
        /// str goes as a BSTR. Omitting Timeout passes 10000.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(256)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void WriteSIO([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string str, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(10000)] int Timeout);
        
        /// <summary>
        /// index is a short, duration and delay are ints, and polarity goes as VARIANT_BOOL. All
        /// four are required.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(257)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SetStrobe([System.Runtime.InteropServices.InAttribute()] short index, [System.Runtime.InteropServices.InAttribute()] int duration, [System.Runtime.InteropServices.InAttribute()] int delay, [System.Runtime.InteropServices.InAttribute()] bool polarity);
        
        /// <summary>
        /// profile goes as a BSTR. SaveSettings writes under the same kind of name, so a profile
        /// saved there can be named here.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(258)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void LoadSettings([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string profile);
        
        /// <summary>
        /// Counterpart of LoadSettings, taking the same BSTR profile name.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(259)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SaveSettings([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string profile);
        
        /// <summary>
        /// Only red is required. Omitting green and blue passes -1 for each, and omitting opacity
        /// passes 100, so DrawText(x, y, "A", 255) sends 255, -1, -1, 100. DrawAlphaText takes the
        /// same shape but requires all three colours.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(260)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DrawText([System.Runtime.InteropServices.InAttribute()] short x, [System.Runtime.InteropServices.InAttribute()] short y, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string str, [System.Runtime.InteropServices.InAttribute()] int red, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(-1)] int green, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(-1)] int blue, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(((short)(100)))] short opacity);
        
        /// <summary>
        /// Width is required here, unlike OverlayLine where it defaults to 1. Colour arguments
        /// follow DrawText: green and blue default to -1 and opacity to 100.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(261)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DrawLine([System.Runtime.InteropServices.InAttribute()] short X1, [System.Runtime.InteropServices.InAttribute()] short Y1, [System.Runtime.InteropServices.InAttribute()] short X2, [System.Runtime.InteropServices.InAttribute()] short Y2, [System.Runtime.InteropServices.InAttribute()] short Width, [System.Runtime.InteropServices.InAttribute()] int red, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(-1)] int green, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(-1)] int blue, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(((short)(100)))] short opacity);
        
        /// <summary>
        /// Same argument shape as DrawLine: short corners, a required short Width, required red,
        /// and optional green, blue and opacity that default to -1, -1 and 100.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(262)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DrawRectangle([System.Runtime.InteropServices.InAttribute()] short X1, [System.Runtime.InteropServices.InAttribute()] short Y1, [System.Runtime.InteropServices.InAttribute()] short X2, [System.Runtime.InteropServices.InAttribute()] short Y2, [System.Runtime.InteropServices.InAttribute()] short Width, [System.Runtime.InteropServices.InAttribute()] int red, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(-1)] int green, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(-1)] int blue, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(((short)(100)))] short opacity);
        
        /// <summary>
        /// Same layout as DrawRectangle, with the ellipse given by the corners X1, Y1 and X2, Y2.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(263)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DrawEllipse([System.Runtime.InteropServices.InAttribute()] short X1, [System.Runtime.InteropServices.InAttribute()] short Y1, [System.Runtime.InteropServices.InAttribute()] short X2, [System.Runtime.InteropServices.InAttribute()] short Y2, [System.Runtime.InteropServices.InAttribute()] short Width, [System.Runtime.InteropServices.InAttribute()] int red, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(-1)] int green, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(-1)] int blue, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(((short)(100)))] short opacity);
        
        /// <summary>
        /// Takes no Width. Omitted green and blue pass -1, and an omitted opacity passes 100.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(264)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DrawPixel([System.Runtime.InteropServices.InAttribute()] short x, [System.Runtime.InteropServices.InAttribute()] short y, [System.Runtime.InteropServices.InAttribute()] int red, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(-1)] int green, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(-1)] int blue, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(((short)(100)))] short opacity);
        
        /// <summary>
        /// Omitting bins passes 256 and omitting step passes 1. The histogram comes back as a
        /// VARIANT. component takes the same short index as GetComponentData.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(265)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)]
        object GetHistogram([System.Runtime.InteropServices.InAttribute()] short component, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(256)] int bins, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(((short)(1)))] short step);
        
        /// <summary>
        /// Omitting step passes 1. The statistics come back as a VARIANT to unwrap by type.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(266)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)]
        object GetImageStat([System.Runtime.InteropServices.InAttribute()] short component, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(((short)(1)))] short step);
        
        /// <summary>
        /// The corners X1 to Y2 are ints here, while pixel and window methods take shorts. l1 and
        /// l2 default to 0 when omitted. GetROI reads the region back.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(267)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SetROI([System.Runtime.InteropServices.InAttribute()] int X1, [System.Runtime.InteropServices.InAttribute()] int Y1, [System.Runtime.InteropServices.InAttribute()] int X2, [System.Runtime.InteropServices.InAttribute()] int Y2, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(0)] int l1, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(0)] int l2);
        
        /// <summary>
        /// Returns a VARIANT describing the region set by SetROI. Its layout is set by the control,
        /// so read it by runtime type.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(268)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)]
        object GetROI();
        
        /// <summary>
        /// Mode is required, and omitting frames passes 8. The BkgCorrect and BkgName properties
        /// sit in the same area of the interface.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(269)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SaveBkg([System.Runtime.InteropServices.InAttribute()] short Mode, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(((short)(8)))] short frames);
        
        /// <summary>
        /// Opens a dialog inside the control. The call returns only when the control's own code
        /// returns.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(270)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void ShowCompressionDlg();
        
        /// <summary>
        /// Returns a VARIANT. Names taken from it are the natural argument to SetCodec, which takes
        /// a BSTR name.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(271)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)]
        object GetCodecList();
        
        /// <summary>
        /// name goes as a BSTR. quality, datarate and keyframe each default to 0 when omitted.
        /// GetCodec returns the current name as a string.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(272)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SetCodec([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string name, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(0)] int quality, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(0)] int datarate, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(0)] int keyframe);
        
        /// <summary>
        /// Opens the control's codec dialog. It takes no arguments and returns nothing.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(273)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void ShowCodecDlg();
        
        /// <summary>
        /// Returns the codec name as a BSTR, marshaled to a managed string.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(274)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string GetCodec();
        
        /// <summary>
        /// Returns a float. GetFPSAcquired is a separate float reading, so compare the two when
        /// they differ instead of assuming one.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(275)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        float GetFPS();
        
        /// <summary>
        /// Second frame-rate reading, returned as a float.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(276)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        float GetFPSAcquired();
        
        /// <summary>
        /// Returns a double. GetSequenceTimestamp gives the same kind of value for a stored frame.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(277)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        double GetTimestamp();
        
        /// <summary>
        /// Returns an int. GetBytesPerPixel reports pixel storage width, BitShift is a separate int
        /// property, and SwapBytes a separate bool, so each has to be read on its own.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(150)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetBitsPerChannel();
        
        /// <summary>
        /// Looks a setting up by BSTR name and returns a float. The accepted names are defined by
        /// the control. A float keeps about 7 significant digits, so 16777217 comes back as
        /// 16777216.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(151)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        float GetFeature([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string name);
        
        /// <summary>
        /// Sets a named setting from a float. An int value above 16777216 may not survive the
        /// conversion exactly: 16777217 becomes 16777216.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(152)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SetFeature([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string name, [System.Runtime.InteropServices.InAttribute()] float value);
        
        /// <summary>
        /// Lower bound for a named setting, as a float, parallel to the typed int Min methods
        /// above.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(153)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        float GetFeatureMin([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string name);
        
        /// <summary>
        /// Upper bound for a named setting. Together with GetFeatureMin it allows a clamp for
        /// settings that have no typed Min/Max pair.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(154)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        float GetFeatureMax([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string name);
        
        /// <summary>
        /// Both name and inquiry go as BSTRs, and the answer comes back as a bool from a
        /// VARIANT_BOOL. The accepted inquiry strings are defined by the control.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(155)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool GetFeatureCapability([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string name, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string inquiry);
        
        /// <summary>
        /// Reads a named on/off control of a named setting as a bool. SetFeatureControl writes the
        /// same pair of names.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(156)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool GetFeatureControl([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string name, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string Control);
        
        /// <summary>
        /// Writes the state read by GetFeatureControl. name and Control go as BSTRs, and state goes
        /// as VARIANT_BOOL.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(157)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SetFeatureControl([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string name, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string Control, [System.Runtime.InteropServices.InAttribute()] bool state);
        
        /// <summary>
        /// LUT goes as a VARIANT shaped by its runtime type, so the array element type chosen
        /// decides what the control sees. Channels is a short count or selector. GetLUT returns a
        /// VARIANT for the current table.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(158)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SetLUT([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)] object LUT, [System.Runtime.InteropServices.InAttribute()] short Channels);
        
        /// <summary>
        /// Returns the current table as a VARIANT. Passing it straight back to SetLUT keeps its
        /// original element type.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(159)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)]
        object GetLUT();
        
        /// <summary>
        /// Only fRedGain is required. Omitted green, blue and second green each pass -1F, so
        /// SetGains(1.5F) sends 1.5, -1, -1, -1.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(160)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SetGains([System.Runtime.InteropServices.InAttribute()] float fRedGain, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(-1F)] float fGreenGain, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(-1F)] float fBlueGain, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(-1F)] float fGreenGain2);
        
        /// <summary>
        /// minR and maxR are required. The green and blue limits default to 0 when omitted, so
        /// SetLevels(10, 200) sends 10, 200, 0, 0, 0, 0. All six are shorts.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(280)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SetLevels([System.Runtime.InteropServices.InAttribute()] short minR, [System.Runtime.InteropServices.InAttribute()] short maxR, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(((short)(0)))] short minG, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(((short)(0)))] short maxG, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(((short)(0)))] short minB, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(((short)(0)))] short maxB);
        
        /// <summary>
        /// Returns a VARIANT for the levels set by SetLevels. Unwrap it by type before reading.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(281)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)]
        object GetLevels();
        
        /// <summary>
        /// filepath goes as a BSTR. SaveImage is the write counterpart.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(282)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void LoadImage([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string filepath);
        
        /// <summary>
        /// Takes no arguments. The event interface declares CameraPlugged and CameraUnplugged with
        /// a short camera argument.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(161)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void BusReset();
        
        /// <summary>
        /// All three arguments are shorts, while the Mode property is an int. A mode above 32767
        /// wraps under an unchecked cast before it reaches this call. The answer comes back as a
        /// bool.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(162)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        bool IsVideoModeAvailable([System.Runtime.InteropServices.InAttribute()] short Format, [System.Runtime.InteropServices.InAttribute()] short Mode, [System.Runtime.InteropServices.InAttribute()] short Code);
        
        /// <summary>
        /// Unlike DrawText, all three colours are required and only opacity defaults to 100. green
        /// carries no In attribute, but as a by-value int it is passed in all the same.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(163)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DrawAlphaText([System.Runtime.InteropServices.InAttribute()] short x, [System.Runtime.InteropServices.InAttribute()] short y, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string str, [System.Runtime.InteropServices.InAttribute()] int red, int green, [System.Runtime.InteropServices.InAttribute()] int blue, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(((short)(100)))] short opacity);
        
        /// <summary>
        /// All colours are required. Omitting opacity passes 100. This is the DrawAlpha*
        /// counterpart of DrawLine, with the same short coordinates and required short Width.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(164)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DrawAlphaLine([System.Runtime.InteropServices.InAttribute()] short X1, [System.Runtime.InteropServices.InAttribute()] short Y1, [System.Runtime.InteropServices.InAttribute()] short X2, [System.Runtime.InteropServices.InAttribute()] short Y2, [System.Runtime.InteropServices.InAttribute()] short Width, [System.Runtime.InteropServices.InAttribute()] int red, int green, [System.Runtime.InteropServices.InAttribute()] int blue, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(((short)(100)))] short opacity);
        
        /// <summary>
        /// Same shape as DrawAlphaLine. blue has no In attribute, which makes no difference for a
        /// by-value int.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(165)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DrawAlphaRectangle([System.Runtime.InteropServices.InAttribute()] short X1, [System.Runtime.InteropServices.InAttribute()] short Y1, [System.Runtime.InteropServices.InAttribute()] short X2, [System.Runtime.InteropServices.InAttribute()] short Y2, [System.Runtime.InteropServices.InAttribute()] short Width, [System.Runtime.InteropServices.InAttribute()] int red, [System.Runtime.InteropServices.InAttribute()] int green, int blue, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(((short)(100)))] short opacity);
        
        /// <summary>
        /// Same shape as DrawAlphaRectangle, with the ellipse given by the corners X1, Y1 and X2,
        /// Y2.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(166)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DrawAlphaEllipse([System.Runtime.InteropServices.InAttribute()] short X1, [System.Runtime.InteropServices.InAttribute()] short Y1, [System.Runtime.InteropServices.InAttribute()] short X2, [System.Runtime.InteropServices.InAttribute()] short Y2, [System.Runtime.InteropServices.InAttribute()] short Width, [System.Runtime.InteropServices.InAttribute()] int red, [System.Runtime.InteropServices.InAttribute()] int green, int blue, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(((short)(100)))] short opacity);
        
        /// <summary>
        /// All colours are required and opacity defaults to 100. It takes no Width.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(167)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DrawAlphaPixel([System.Runtime.InteropServices.InAttribute()] short x, [System.Runtime.InteropServices.InAttribute()] short y, [System.Runtime.InteropServices.InAttribute()] int red, [System.Runtime.InteropServices.InAttribute()] int green, [System.Runtime.InteropServices.InAttribute()] int blue, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(((short)(100)))] short opacity);
        
        /// <summary>
        /// Clears the DrawAlpha* layer. The Alpha bool property sits alongside it in the interface.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(168)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void DrawAlphaClear();
        
        /// <summary>
        /// frames is an int. timelapse defaults to 0F. StopSequenceCapture is the matching stop
        /// call.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(285)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void StartSequenceCapture([System.Runtime.InteropServices.InAttribute()] int frames, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(0F)] float timelapse);
        
        /// <summary>
        /// Counterpart of StartSequenceCapture. It takes no arguments and returns nothing.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(286)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void StopSequenceCapture();
        
        /// <summary>
        /// frames is an int. GetSequenceFrameCount returns the count as an int too.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(287)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void CreateSequence([System.Runtime.InteropServices.InAttribute()] int frames);
        
        /// <summary>
        /// Frame is an int while x and y are shorts. The pointer comes back inside a VARIANT to
        /// unwrap by type. x and y carry no In attribute, which changes nothing for by-value
        /// shorts.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(288)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)]
        object GetSequencePointer([System.Runtime.InteropServices.InAttribute()] int Frame, short x, short y);
        
        /// <summary>
        /// Returns an int. Frame indices taken from 0 to count - 1 suit the int Frame arguments of
        /// the GetSequence* methods.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(289)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetSequenceFrameCount();
        
        /// <summary>
        /// filepath goes as a BSTR. Start and End default to 0 when omitted. The event interface
        /// declares FrameLoaded with an int frame.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(290)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void LoadSequence([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string filepath, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(0)] int Start, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(0)] int End);
        
        /// <summary>
        /// filepath goes as a BSTR. Start and End default to 0, and FPS defaults to 0F. It takes
        /// the same frame-range arguments as LoadSequence.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(291)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        void SaveSequence([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string filepath, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(0)] int Start, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(0)] int End, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(0F)] float FPS);
        
        /// <summary>
        /// Returns an IPictureDisp for one stored frame. As with GetPicture, each result is a COM
        /// reference held by its own wrapper until released or collected.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(292)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        [return: System.Runtime.InteropServices.ComAliasNameAttribute("stdole.IPictureDisp")]
        stdole.IPictureDisp GetSequencePicture([System.Runtime.InteropServices.InAttribute()] int Frame);
        
        /// <summary>
        /// Frame is an int and x, y are shorts. The result is an int, like GetPixel's for the live
        /// image.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(293)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        int GetSequencePixel([System.Runtime.InteropServices.InAttribute()] int Frame, [System.Runtime.InteropServices.InAttribute()] short x, [System.Runtime.InteropServices.InAttribute()] short y);
        
        /// <summary>
        /// Stored-frame counterpart of GetRawData. Omitting isPointer passes false, and the VARIANT
        /// is unwrapped by type.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(294)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)]
        object GetSequenceRawData([System.Runtime.InteropServices.InAttribute()] int Frame, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.OptionalAttribute()] [System.Runtime.InteropServices.DefaultParameterValueAttribute(false)] bool isPointer);
        
        /// <summary>
        /// Stored-frame counterpart of GetImageWindow. The short x, y, sx and sy carry the same
        /// 32767 limit.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(295)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Struct)]
        object GetSequenceWindow([System.Runtime.InteropServices.InAttribute()] int Frame, [System.Runtime.InteropServices.InAttribute()] short x, [System.Runtime.InteropServices.InAttribute()] short y, [System.Runtime.InteropServices.InAttribute()] short sx, [System.Runtime.InteropServices.InAttribute()] short sy);
        
        /// <summary>
        /// Returns a double for one stored frame, the same type GetTimestamp returns.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(296)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        double GetSequenceTimestamp([System.Runtime.InteropServices.InAttribute()] int Frame);

        /// <summary>
        /// The properties follow the methods, each with its get and set accessors under the same
        /// DispId. Colours are OLE colours carried as uint and fonts are IFontDisp, as the wrapper
        /// converts them.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-501)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
        uint BackColor
        {
            // An OLE_COLOR holds red in the low byte, then green, then blue, so pure red is
            // 0x000000FF, which is 255. ColorTranslator.ToOle returns an int, which must be cast
            // to uint to assign here.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(-501)]
            get;
            // Assigns through the same DispId, -501, the standard OLE id for a control's
            // background colour.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(-501)]
            set;
        }
        
        /// <summary>
        /// DispId -514 is the standard OLE id for a control's Enabled state. The value goes as
        /// VARIANT_BOOL.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-514)]
        bool Enabled
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(-514)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(-514)]
            set;
        }
        
        /// <summary>
        /// DispId -512, the standard OLE font id, is shared with let_Font. The property's set
        /// accessor and let_Font are two ways to put the same font.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(-512)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.IFontDisp")]
        stdole.IFontDisp Font
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(-512)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(-512)]
            set;
        }
        
        /// <summary>
        /// An int, while the pixel and window methods take shorts, so a value above 32767 here
        /// describes an area those methods cannot address.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(5)]
        int SizeX
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(5)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(5)]
            set;
        }
        
        /// <summary>
        /// Vertical counterpart of SizeX, also an int with the same 32767 gap against short
        /// coordinates.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(6)]
        int SizeY
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(6)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(6)]
            set;
        }
        
        /// <summary>
        /// Shares its name with the StartX arguments of SetWOI and GetWOI, but it is a separate int
        /// property under DispId 7, not a window-specific value.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(7)]
        int StartX
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(7)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(7)]
            set;
        }
        
        /// <summary>
        /// Vertical counterpart of StartX under DispId 8, also an int.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(8)]
        int StartY
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(8)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(8)]
            set;
        }
        
        /// <summary>
        /// A bool that goes as VARIANT_BOOL. Events such as FrameAcquired are declared on the event
        /// interface, not here.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(100)]
        bool Acquire
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(100)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(100)]
            set;
        }
        
        /// <summary>
        /// A float, so a scale such as 1.5 is allowed. Nothing on the managed side range-checks it
        /// before it goes to the control.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(101)]
        float Magnification
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(101)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(101)]
            set;
        }
        
        /// <summary>
        /// A bool toggle. ScrollX and ScrollY hold the position as ints.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(102)]
        bool ScrollBars
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(102)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(102)]
            set;
        }
        
        /// <summary>
        /// An int, while the Scroll event reports scrollX and scrollY as shorts. A position above
        /// 32767 would not fit in that event's arguments.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(103)]
        int ScrollX
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(103)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(103)]
            set;
        }
        
        /// <summary>
        /// Vertical counterpart of ScrollX, also an int.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(104)]
        int ScrollY
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(104)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(104)]
            set;
        }
        
        /// <summary>
        /// An int whose values are set by the control.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(105)]
        int Palette
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(105)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(105)]
            set;
        }
        
        /// <summary>
        /// A bool toggle under DispId 106.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(106)]
        bool Edge
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(106)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(106)]
            set;
        }
        
        /// <summary>
        /// An int, while the CameraPlugged and CameraUnplugged events pass a short camera. A short
        /// widens to int without loss, so an event value can be assigned here directly.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        int Camera
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(2)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(2)]
            set;
        }
        
        /// <summary>
        /// An int here but a short in IsVideoModeAvailable. Narrowing for that call wraps values
        /// above 32767 under an unchecked cast.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(3)]
        int Mode
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(3)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(3)]
            set;
        }
        
        /// <summary>
        /// A float, separate from the int FrameRate property. GetRateList returns the candidate
        /// values as a VARIANT.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(4)]
        float Rate
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(4)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(4)]
            set;
        }
        
        /// <summary>
        /// A bool that goes as VARIANT_BOOL. SoftTrigger, TriggerMode and TriggerSource are
        /// separate members.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(9)]
        bool Trigger
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(9)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(9)]
            set;
        }
        
        /// <summary>
        /// An int. GetTriggerList returns candidate values as a VARIANT.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(10)]
        int TriggerMode
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(10)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(10)]
            set;
        }
        
        /// <summary>
        /// An int with both a getter and a setter.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(11)]
        int TriggerCounter
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(11)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(11)]
            set;
        }
        
        /// <summary>
        /// A bool under DispId 12. SetStrobe takes a separate polarity bool of its own.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(12)]
        bool TriggerPolarity
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(12)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(12)]
            set;
        }
        
        /// <summary>
        /// A bool under DispId 14, which is the next id after Timeout's 13.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(14)]
        bool Asynch
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(14)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(14)]
            set;
        }
        
        /// <summary>
        /// An int. Its valid values are set by the control, since nothing here checks them.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(15)]
        int PacketSize
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(15)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(15)]
            set;
        }
        
        /// <summary>
        /// A bool. GetBitsPerChannel and BitShift are separate members to read alongside it.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(16)]
        bool SwapBytes
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(16)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(16)]
            set;
        }
        
        /// <summary>
        /// A short, while BayerLayout is an int. Casting an int to short for this property wraps
        /// values above 32767.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(17)]
        short Bayer
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(17)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(17)]
            set;
        }
        
        /// <summary>
        /// An int under DispId 18, next to the short Bayer property at 17.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(18)]
        int BayerLayout
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(18)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(18)]
            set;
        }
        
        /// <summary>
        /// A bool under DispId 19.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(19)]
        bool Display
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(19)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(19)]
            set;
        }
        
        /// <summary>
        /// An int, so it can hold more than two states.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(90)]
        int Flip
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(90)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(90)]
            set;
        }
        
        /// <summary>
        /// An int. Its bounds come from GetBrightnessMin and GetBrightnessMax, and its companion is
        /// BrightnessControl.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(20)]
        int Brightness
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(20)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(20)]
            set;
        }
        
        /// <summary>
        /// A short companion to Brightness. The value pattern (2x), companion (4x) and bounds (6x)
        /// repeats for most image settings.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(40)]
        short BrightnessControl
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(40)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(40)]
            set;
        }
        
        /// <summary>
        /// An int under DispId 21. The Exposure Min and Max methods sit nearest to it by name.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(21)]
        int AutoExposureRef
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(21)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(21)]
            set;
        }
        
        /// <summary>
        /// A short under DispId 41, in the Control number range of 40 to 59.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(41)]
        short AutoExposure
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(41)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(41)]
            set;
        }
        
        /// <summary>
        /// An int with bounds from GetSharpnessMin and GetSharpnessMax.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(22)]
        int Sharpness
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(22)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(22)]
            set;
        }
        
        /// <summary>
        /// A short companion to Sharpness.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(42)]
        short SharpnessControl
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(42)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(42)]
            set;
        }
        
        /// <summary>
        /// An int with bounds from GetGammaMin and GetGammaMax.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(26)]
        int Gamma
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(26)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(26)]
            set;
        }
        
        /// <summary>
        /// A short companion to Gamma.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(46)]
        short GammaControl
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(46)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(46)]
            set;
        }
        
        /// <summary>
        /// An int with bounds from GetShutterMin and GetShutterMax.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(27)]
        int Shutter
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(27)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(27)]
            set;
        }
        
        /// <summary>
        /// A short companion to Shutter.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(47)]
        short ShutterControl
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(47)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(47)]
            set;
        }
        
        /// <summary>
        /// An int with bounds from GetGainMin and GetGainMax. The float gains of SetGains are a
        /// separate route.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(28)]
        int Gain
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(28)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(28)]
            set;
        }
        
        /// <summary>
        /// A short companion to Gain.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(48)]
        short GainControl
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(48)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(48)]
            set;
        }
        
        /// <summary>
        /// An int with bounds from GetIrisMin and GetIrisMax.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(29)]
        int Iris
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(29)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(29)]
            set;
        }
        
        /// <summary>
        /// A short companion to Iris.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(49)]
        short IrisControl
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(49)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(49)]
            set;
        }
        
        /// <summary>
        /// One of two int white-balance components. It shares the one WhiteBalance Min and Max pair
        /// and the one Control property with WhiteBalanceVR.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(23)]
        int WhiteBalanceUB
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(23)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(23)]
            set;
        }
        
        /// <summary>
        /// Second white-balance component under DispId 123, outside the 20s range its partner uses.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(123)]
        int WhiteBalanceVR
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(123)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(123)]
            set;
        }
        
        /// <summary>
        /// One short companion covers both WhiteBalanceUB and WhiteBalanceVR.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(43)]
        short WhiteBalanceControl
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(43)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(43)]
            set;
        }
        
        /// <summary>
        /// An int with bounds from GetHueMin and GetHueMax.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(24)]
        int Hue
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(24)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(24)]
            set;
        }
        
        /// <summary>
        /// A short companion to Hue.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(44)]
        short HueControl
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(44)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(44)]
            set;
        }
        
        /// <summary>
        /// An int with bounds from GetSaturationMin and GetSaturationMax.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(25)]
        int Saturation
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(25)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(25)]
            set;
        }
        
        /// <summary>
        /// A short companion to Saturation.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(45)]
        short SaturationControl
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(45)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(45)]
            set;
        }
        
        /// <summary>
        /// An int with bounds from GetFocusMin and GetFocusMax.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(30)]
        int Focus
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(30)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(30)]
            set;
        }
        
        /// <summary>
        /// A short companion to Focus.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(50)]
        short FocusControl
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(50)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(50)]
            set;
        }
        
        /// <summary>
        /// An int with bounds from GetZoomMin and GetZoomMax.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(32)]
        int Zoom
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(32)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(32)]
            set;
        }
        
        /// <summary>
        /// A short companion to Zoom.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(52)]
        short ZoomControl
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(52)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(52)]
            set;
        }
        
        /// <summary>
        /// An int with bounds from GetPanMin and GetPanMax. As an int it can hold negative
        /// positions.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(33)]
        int Pan
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(33)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(33)]
            set;
        }
        
        /// <summary>
        /// A short companion to Pan.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(53)]
        short PanControl
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(53)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(53)]
            set;
        }
        
        /// <summary>
        /// An int with bounds from GetTiltMin and GetTiltMax.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(34)]
        int Tilt
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(34)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(34)]
            set;
        }
        
        /// <summary>
        /// A short companion to Tilt.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(54)]
        short TiltControl
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(54)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(54)]
            set;
        }
        
        /// <summary>
        /// An int under DispId 135.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(135)]
        int Temperature
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(135)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(135)]
            set;
        }
        
        /// <summary>
        /// A short companion to Temperature, under DispId 55.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(55)]
        short TemperatureControl
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(55)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(55)]
            set;
        }
        
        /// <summary>
        /// An int. Its bounds come from GetOpticalFilterMin and GetOpticalFilterMax, ids 82 and 83.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(31)]
        int OpticalFilter
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(31)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(31)]
            set;
        }
        
        /// <summary>
        /// A short companion to OpticalFilter.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(51)]
        short OpticalFilterControl
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(51)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(51)]
            set;
        }
        
        /// <summary>
        /// An int with bounds from GetTriggerDelayMin and GetTriggerDelayMax. It has no short
        /// Control companion.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(136)]
        int TriggerDelay
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(136)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(136)]
            set;
        }
        
        /// <summary>
        /// An OLE_COLOR carried as uint, while its Min and Max bounds are ints. Compare them only
        /// after an explicit conversion.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(137)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
        uint WhiteShading
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(137)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(137)]
            set;
        }
        
        /// <summary>
        /// A short companion to WhiteShading.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(57)]
        short WhiteShadingControl
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(57)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(57)]
            set;
        }
        
        /// <summary>
        /// The colour the Overlay* methods draw with, since none of them takes a colour argument.
        /// It is an OLE_COLOR, so green is 0x0000FF00, which is 65280.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(38)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")]
        uint OverlayColor
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(38)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(38)]
            set;
        }
        
        /// <summary>
        /// A bool under DispId 37.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(37)]
        bool Overlay
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(37)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(37)]
            set;
        }
        
        /// <summary>
        /// Shares DispId 39 with let_OverlayFont. OverlayText draws with this font.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(39)]
        [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.IFontDisp")]
        stdole.IFontDisp OverlayFont
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(39)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(39)]
            set;
        }
        
        /// <summary>
        /// A bool that sits beside the DrawAlpha* methods and DrawAlphaClear.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(58)]
        bool Alpha
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(58)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(58)]
            set;
        }
        
        /// <summary>
        /// A short. SaveBkg and BkgName sit beside it.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(109)]
        short BkgCorrect
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(109)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(109)]
            set;
        }
        
        /// <summary>
        /// A string with no MarshalAs. On a COM interface a string marshals as a BSTR by default,
        /// matching the BSTR arguments elsewhere.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(110)]
        string BkgName
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(110)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(110)]
            set;
        }
        
        /// <summary>
        /// A short. HotPixelLevel is the int value beside it.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(112)]
        short HotPixelCorrect
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(112)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(112)]
            set;
        }
        
        /// <summary>
        /// An int under DispId 113.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(113)]
        int HotPixelLevel
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(113)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(113)]
            set;
        }
        
        /// <summary>
        /// An int with bounds from GetFrameRateMin and GetFrameRateMax. It is separate from the
        /// float Rate property.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(139)]
        int FrameRate
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(139)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(139)]
            set;
        }
        
        /// <summary>
        /// A short companion to FrameRate.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(59)]
        short FrameRateControl
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(59)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(59)]
            set;
        }
        
        /// <summary>
        /// A short under DispId 114.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(114)]
        short TestPattern
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(114)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(114)]
            set;
        }
        
        /// <summary>
        /// A short. ReadPIO and WritePIO move the whole int value.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(115)]
        short PIOSource
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(115)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(115)]
            set;
        }
        
        /// <summary>
        /// A bool. SetSpatialMatrix supplies the weights through a separate call.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(116)]
        bool SpatialFilter
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(116)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(116)]
            set;
        }
        
        /// <summary>
        /// A short under DispId 117.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(117)]
        short NoiseReduction
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(117)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(117)]
            set;
        }
        
        /// <summary>
        /// A bool among the trigger settings.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(118)]
        bool TriggerOverlap
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(118)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(118)]
            set;
        }
        
        /// <summary>
        /// A bool under DispId 119.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(119)]
        bool TriggerPrecision
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(119)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(119)]
            set;
        }
        
        /// <summary>
        /// A bool under DispId 120.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(120)]
        bool VDSync
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(120)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(120)]
            set;
        }
        
        /// <summary>
        /// A bool. SetColorMatrix sets the weights through a separate call.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(121)]
        bool ColorProcess
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(121)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(121)]
            set;
        }
        
        /// <summary>
        /// A bool. SetSeqChannels takes channel data as a VARIANT separately.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(122)]
        bool SeqShutter
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(122)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(122)]
            set;
        }
        
        /// <summary>
        /// An int among the trigger settings.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(35)]
        int TriggerSource
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(35)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(35)]
            set;
        }
        
        /// <summary>
        /// An int. GetBitsPerChannel and SwapBytes are separate members.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(36)]
        int BitShift
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(36)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(36)]
            set;
        }
        
        /// <summary>
        /// An int property named like the Timeout event on _ICalreviaDCAMEvents. A class
        /// implementing both interfaces must implement at least one of the two explicitly, since a
        /// property and a method cannot share a name on one class.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(13)]
        int Timeout
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(13)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(13)]
            set;
        }
        
        /// <summary>
        /// A bool under DispId 107.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(107)]
        bool AntiTearing
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(107)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(107)]
            set;
        }
        
        /// <summary>
        /// An int, so it can hold more than two settings.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(108)]
        int Rotate
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(108)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(108)]
            set;
        }
        
        /// <summary>
        /// A bool under DispId 111.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(111)]
        bool MonitorSync
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(111)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(111)]
            set;
        }
        
        /// <summary>
        /// An int. Integrate is the short beside it.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(140)]
        int IntegrateWnd
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(140)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(140)]
            set;
        }
        
        /// <summary>
        /// A short under DispId 141.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(141)]
        short Integrate
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(141)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(141)]
            set;
        }
        
        /// <summary>
        /// A short. SetLUT and GetLUT move the table itself.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(142)]
        short LUTMode
        {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(142)]
            get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
            [System.Runtime.InteropServices.DispIdAttribute(142)]
            set;
        }
    }

    /// <summary>
    /// Event interface of the camera control. The wrapper's sink implements it and the control calls
    /// one method for each event it raises.
    /// </summary>
    public interface _ICalreviaDCAMEvents
    {
        /// <summary>
        /// Takes no arguments, so a handler that wants the frame must call back into the control,
        /// for example GetImageData or GetPicture.
        /// </summary>
        void FrameAcquired();
        /// <summary>
        /// Shares its name with the int Timeout property of ICalreviaDCAM, so a class implementing
        /// both must implement one explicitly.
        /// </summary>
        void Timeout();
        /// <summary>
        /// Takes no arguments. A handler that counts drops has to keep its own tally.
        /// </summary>
        void FrameDropped();
        /// <summary>
        /// x and y arrive as shorts. A handler storing them in ints widens them without loss.
        /// </summary>
        void MouseDown(short x, short y);
        /// <summary>
        /// Same short x and y as MouseDown. Pairing down and up events is left to the handler.
        /// </summary>
        void MouseUp(short x, short y);
        /// <summary>
        /// short x and y. This handler may run often, so work done in it adds up.
        /// </summary>
        void MouseMove(short x, short y);
        /// <summary>
        /// scrollX and scrollY are shorts, while the ScrollX and ScrollY properties are ints.
        /// </summary>
        void Scroll(short scrollX, short scrollY);
        /// <summary>
        /// Takes no arguments. After it, values read earlier from GetWidth, GetHeight or
        /// GetBytesPerPixel may no longer apply, so read them again.
        /// </summary>
        void FormatChanged();
        /// <summary>
        /// Same short x and y as the other mouse events.
        /// </summary>
        void MouseDblClick(short x, short y);
        /// <summary>
        /// A separate no-argument event from FrameAcquired, with its own method and its own
        /// handler.
        /// </summary>
        void FrameAcquiredX();
        /// <summary>
        /// camera is a short, while the Camera property is an int. Assigning it there widens
        /// without loss.
        /// </summary>
        void CameraPlugged(short camera);
        /// <summary>
        /// Same short camera argument as CameraPlugged.
        /// </summary>
        void CameraUnplugged(short camera);
        /// <summary>
        /// frame is an int, matching the int Frame arguments of the GetSequence* methods.
        /// </summary>
        void FrameLoaded(int frame);
        /// <summary>
        /// frame is an int, the same width as the sequence frame indices.
        /// </summary>
        void FrameRecorded(int frame);
        /// <summary>
        /// frames is an int count, the same type as the frames argument of StartSequenceCapture.
        /// </summary>
        void CaptureCompleted(int frames);
        /// <summary>
        /// frames is an int count.
        /// </summary>
        void PlayCompleted(int frames);
        /// <summary>
        /// Takes no arguments. It is separate from FrameAcquired and FrameAcquiredX, and GetRawData
        /// is the raw read on the main interface.
        /// </summary>
        void RawFrameAcquired();
        /// <summary>
        /// Takes no arguments. It is the last of the events in this interface.
        /// </summary>
        void FrameReady();
    }
}
