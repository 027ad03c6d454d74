/*
 * Binds managed code to a COM object that lays out pages, draws text and shapes, builds tabular
 * reports, prints and exports. Each member is a bodiless declaration that the runtime callable
 * wrapper forwards to the COM object. Properties whose setter takes its value by ref appear as
 * explicit get_X and set_X method pairs that share one DispId, while by-value properties appear as
 * ordinary C# properties. Most parameters are [In][Out] ref, so any change the component makes is
 * copied back into the caller's variable. Optional VARIANT arguments are typed as object, and ADO
 * recordsets, MSXML documents, OLE pictures and VBA collections cross the boundary as COM
 * interface pointers.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using ADODB;
using MSXML2;
using stdole;
using VBA;
using VBRUN;

namespace PrintPreview5
{
	/// <summary>
	/// The Guid is the interface identifier the wrapper queries the COM object for when code casts
	/// to this interface, and it must match the component's interface exactly or the cast throws
	/// InvalidCastException. With no InterfaceType attribute, ComImport interfaces default to dual,
	/// so early-bound calls go through vtable slots in declaration order. Members must therefore
	/// not be reordered, inserted or removed, including the set-before-get pairs further down.
	/// FHidden only hides the interface in type-library browsers.
	/// </summary>
	[Guid("FA9A2E66-63A0-44C2-AE0A-927B130F61D7")]
	[ComImport]
	[TypeLibType(TypeLibTypeFlags.FHidden)]
	public interface Preview___v5
	{
		/// <summary>
		/// Both strings travel as BSTRs by reference, so the component may replace Name or
		/// LicenseKey and the caller's variables hold the new text afterwards. The bool result is
		/// marshaled as VARIANT_BOOL, the default for bool in COM interop signatures.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1610811106)]
		bool Authorize([In][Out][MarshalAs(UnmanagedType.BStr)] ref string Name, [In][Out][MarshalAs(UnmanagedType.BStr)] ref string LicenseKey);

		/// <summary>
		/// Shares DispId with get_RightToLeft, which is what makes the two methods one COM
		/// property. Because the setter takes its value by ref, it cannot be a C# property setter.
		/// C# lets callers omit ref on ComImport interface methods, so set_RightToLeft(true)
		/// compiles and the compiler passes a hidden temporary.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[SpecialName]
		[DispId(1745028833)]
		void set_RightToLeft([In][Out] ref bool p0);

		/// <summary>
		/// The getter half of the RightToLeft pair; the VARIANT_BOOL from the component is
		/// converted back to a managed bool.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[SpecialName]
		[DispId(1745028833)]
		bool get_RightToLeft();

		/// <summary>
		/// Window position is a 32-bit int passed by ref; it pairs with the getter below through
		/// the shared DispId.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1745028832)]
		[SpecialName]
		void set_TopPositionPreviewWindow([In][Out] ref int p0);

		/// <summary>
		/// Reads back the same TopPositionPreviewWindow value the setter above writes, through the
		/// same DispId.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[SpecialName]
		[DispId(1745028832)]
		int get_TopPositionPreviewWindow();

		/// <summary>
		/// Left coordinate counterpart of the top position, with the same by-ref int convention.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[SpecialName]
		[DispId(1745028831)]
		void set_LeftPositionPreviewWindow([In][Out] ref int p0);

		/// <summary>
		/// Getter of the LeftPositionPreviewWindow pair.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[SpecialName]
		[DispId(1745028831)]
		int get_LeftPositionPreviewWindow();

		/// <summary>
		/// QuitAfterPrint setter; by-ref bool marshaled as VARIANT_BOOL.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1745028830)]
		[SpecialName]
		void set_QuitAfterPrint([In][Out] ref bool p0);

		/// <summary>
		/// Getter of the QuitAfterPrint pair.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[SpecialName]
		[DispId(1745028830)]
		bool get_QuitAfterPrint();

		/// <summary>
		/// Declared as a real C# property because its setter takes the value by value, so plain
		/// assignment such as preview.ShowTrayIcon = false works.
		/// </summary>
		[DispId(1745028829)]
		bool ShowTrayIcon
		{
			// Getter accessor carrying the property's DispId; both accessors must keep the same id
			// for late-bound callers to see one property.
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028829)]
			get;
			// The [param: In] target applies to the implicit value parameter, marking it
			// input-only, so nothing is copied back.
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028829)]
			[param: In]
			set;
		}

		/// <summary>
		/// Returns a BSTR; a null BSTR from the component arrives as a null string, so callers
		/// should test for null before using it.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[SpecialName]
		[DispId(1745028828)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string get_OutputFile();

		/// <summary>
		/// OutputFile setter; the path is a BSTR by ref, so the component can rewrite the caller's
		/// string.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[SpecialName]
		[DispId(1745028828)]
		void set_OutputFile([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

		/// <summary>
		/// The OutputType enum crosses COM as its underlying integer.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[SpecialName]
		[DispId(1745028827)]
		OutputType get_Output();

		/// <summary>
		/// Uses the same OutputType enum that EndDocument takes as its first argument.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1745028827)]
		[SpecialName]
		void set_Output([In][Out] ref OutputType p0);

		/// <summary>
		/// Both arguments carry DefaultParameterValue, so EndDocument() with no arguments sends
		/// prOTDefault and prBNDefault. ThisOutput is the same OutputType the Output property
		/// holds, and optPaperBin the same ePaperBin the indexed PaperBin property uses.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1610811107)]
		void EndDocument([In][Out][Optional][DefaultParameterValue(OutputType.prOTDefault)] ref OutputType ThisOutput, [In][Out][Optional][DefaultParameterValue(ePaperBin.prBNDefault)] ref ePaperBin optPaperBin);

		/// <summary>
		/// WindowStateType getter, paired with the by-ref setter below.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[SpecialName]
		[DispId(1745028826)]
		WindowStateType get_WindowState();

		/// <summary>
		/// Setter of the WindowState pair.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1745028826)]
		[SpecialName]
		void set_WindowState([In][Out] ref WindowStateType p0);

		/// <summary>
		/// Takes a LanguageType by ref; this is a method, not a property, so no getter exists for
		/// it.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1610811108)]
		void SetLanguage([In][Out] ref LanguageType Language);

		/// <summary>
		/// Separate from the PrinterName property below, which has its own DispId; both accept a
		/// printer name as a BSTR.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1610811109)]
		void SetPrinter([In][Out][MarshalAs(UnmanagedType.BStr)] ref string PrinterName);

		/// <summary>
		/// PrinterName getter; a null BSTR becomes a null string.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[SpecialName]
		[DispId(1745028825)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string get_PrinterName();

		/// <summary>
		/// PrinterName setter taking the name by ref.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1745028825)]
		[SpecialName]
		void set_PrinterName([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

		/// <summary>
		/// An indexed COM property: pageName is the index VARIANT. When it is omitted, C# passes
		/// Type.Missing, which the marshaler sends as VT_ERROR with DISP_E_PARAMNOTFOUND, the
		/// standard COM encoding of a missing optional argument.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1745028824)]
		[SpecialName]
		ePaperBin get_PaperBin([In][Out][Optional][MarshalAs(UnmanagedType.Struct)] ref object pageName);

		/// <summary>
		/// In a COM indexed property put, the index comes first and the new value last, so pageName
		/// is the index and p1 the bin. p1 is optional with no default value, so omitting it sends
		/// the zero value of ePaperBin.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1745028824)]
		[SpecialName]
		void set_PaperBin([In][Out][Optional][MarshalAs(UnmanagedType.Struct)] ref object pageName, [In][Out][Optional] ref ePaperBin p1);

		/// <summary>
		/// Same indexed shape as PaperBin, keyed by an optional pageName VARIANT.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[SpecialName]
		[DispId(1745028823)]
		ePaperSize get_PaperSize([In][Out][Optional][MarshalAs(UnmanagedType.Struct)] ref object pageName);

		/// <summary>
		/// Index pageName first, new ePaperSize value last as p1; an omitted p1 arrives as the
		/// enum's zero value.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1745028823)]
		[SpecialName]
		void set_PaperSize([In][Out][Optional][MarshalAs(UnmanagedType.Struct)] ref object pageName, [In][Out][Optional] ref ePaperSize p1);

		/// <summary>
		/// PagesOpt setter; a by-ref enum.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1745028822)]
		[SpecialName]
		void set_PagesOpt([In][Out] ref ePagesOpt p0);

		/// <summary>
		/// Getter of the PagesOpt pair.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[SpecialName]
		[DispId(1745028822)]
		ePagesOpt get_PagesOpt();

		/// <summary>
		/// Setter of the OddEven pair.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1745028821)]
		[SpecialName]
		void set_OddEven([In][Out] ref eOddEven p0);

		/// <summary>
		/// Returns the eOddEven value.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[SpecialName]
		[DispId(1745028821)]
		eOddEven get_OddEven();

		/// <summary>
		/// eOrientOpt is a different type from the eOrientation used by the Orientation property,
		/// and the two pairs have different DispIds, so values cannot be mixed without a cast.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1745028820)]
		[SpecialName]
		void set_OrientOpt([In][Out] ref eOrientOpt p0);

		/// <summary>
		/// Getter of the OrientOpt pair.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[SpecialName]
		[DispId(1745028820)]
		eOrientOpt get_OrientOpt();

		/// <summary>
		/// PageRange is free text sent as a BSTR by ref.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1745028819)]
		[SpecialName]
		void set_PageRange([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

		/// <summary>
		/// PageRange getter; a null BSTR becomes null.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[SpecialName]
		[DispId(1745028819)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string get_PageRange();

		/// <summary>
		/// Read-only: there is no set accessor, so assigning it does not compile. A twip is 1/1440
		/// inch, so on a 96 pixels-per-inch display one pixel spans 1440 / 96 = 15 twips.
		/// </summary>
		[DispId(1745028818)]
		float TwipsPerPixelX
		{
			// The only accessor of TwipsPerPixelX, returned as a single-precision float.
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028818)]
			get;
		}

		/// <summary>
		/// Kept separate from X because horizontal and vertical pixel density can differ.
		/// </summary>
		[DispId(1745028817)]
		float TwipsPerPixelY
		{
			// The only accessor of TwipsPerPixelY.
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028817)]
			get;
		}

		/// <summary>
		/// The string is passed by ref, so the component could alter the caller's variable; the
		/// result is a 32-bit int.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1610811110)]
		int TextHeight([In][Out][MarshalAs(UnmanagedType.BStr)] ref string Text);

		/// <summary>
		/// Same calling shape as TextHeight, for the horizontal measure.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1610811111)]
		int TextWidth([In][Out][MarshalAs(UnmanagedType.BStr)] ref string Text);

		/// <summary>
		/// A by-value bool property, so direct assignment is allowed.
		/// </summary>
		[DispId(1745028816)]
		bool ShowPrintButton
		{
			// Getter of ShowPrintButton.
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028816)]
			get;
			// Setter of ShowPrintButton; input only.
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028816)]
			[param: In]
			set;
		}

		/// <summary>
		/// Same by-value bool pattern as ShowPrintButton under its own DispId.
		/// </summary>
		[DispId(1745028815)]
		bool ShowPrintDirectButton
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028815)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028815)]
			[param: In]
			set;
		}

		/// <summary>
		/// Another by-value bool flag with its own DispId.
		/// </summary>
		[DispId(1745028814)]
		bool ShowFindButton
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028814)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028814)]
			[param: In]
			set;
		}

		/// <summary>
		/// By-value bool flag; assignment goes straight through IDispatch or the vtable slot.
		/// </summary>
		[DispId(1745028813)]
		bool ShowMailButton
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028813)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028813)]
			[param: In]
			set;
		}

		/// <summary>
		/// By-value bool flag like the other Show* properties.
		/// </summary>
		[DispId(1745028812)]
		bool ShowZoomButton
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028812)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028812)]
			[param: In]
			set;
		}

		/// <summary>
		/// By-value bool property.
		/// </summary>
		[DispId(1745028811)]
		bool ShowToolbar
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028811)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028811)]
			[param: In]
			set;
		}

		/// <summary>
		/// By-value bool property with its own DispId.
		/// </summary>
		[DispId(1745028810)]
		bool ShowStatusBar
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028810)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028810)]
			[param: In]
			set;
		}

		/// <summary>
		/// Read-only string with only a getter, so nothing here can change it.
		/// </summary>
		[DispId(1745028809)]
		string Version
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028809)]
			[return: MarshalAs(UnmanagedType.BStr)]
			get;
		}

		/// <summary>
		/// Zoom is a by-value ZoomType enum property.
		/// </summary>
		[DispId(1745028808)]
		ZoomType Zoom
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028808)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028808)]
			[param: In]
			set;
		}

		/// <summary>
		/// By-value bool flag.
		/// </summary>
		[DispId(1745028807)]
		bool ShowPrintToFile
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028807)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028807)]
			[param: In]
			set;
		}

		/// <summary>
		/// By-value bool flag; the separate ShowPrintOrientationAsPreview further down is a
		/// different property with its own DispId.
		/// </summary>
		[DispId(1745028806)]
		bool ShowPrintOrientation
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028806)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028806)]
			[param: In]
			set;
		}

		/// <summary>
		/// By-value bool flag.
		/// </summary>
		[DispId(1745028805)]
		bool ShowPaperSizeSelection
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028805)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028805)]
			[param: In]
			set;
		}

		/// <summary>
		/// By-value bool flag.
		/// </summary>
		[DispId(1745028804)]
		bool ShowPrinterSetup
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028804)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028804)]
			[param: In]
			set;
		}

		/// <summary>
		/// A string property whose accessors carry BStr marshaling explicitly: on the return for
		/// get and on the implicit value parameter for set.
		/// </summary>
		[DispId(1745028803)]
		string Caption
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028803)]
			[return: MarshalAs(UnmanagedType.BStr)]
			get;
			// [param: MarshalAs] targets the implicit value parameter; without a target it would
			// apply to the accessor method instead.
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028803)]
			[param: In]
			[param: MarshalAs(UnmanagedType.BStr)]
			set;
		}

		/// <summary>
		/// Texts are addressed by an int Id rather than exposed as properties. Id is by ref, so
		/// pass a variable, or omit ref and let C# pass a temporary.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1610811112)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string GetInterfaceText([In][Out] ref int Id);

		/// <summary>
		/// Writes the text stored under an Id; both Id and Text go by ref.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1610811113)]
		void SetInterfaceText([In][Out] ref int Id, [In][Out][MarshalAs(UnmanagedType.BStr)] ref string Text);

		/// <summary>
		/// Copies is a by-value 32-bit int.
		/// </summary>
		[DispId(1745028802)]
		int Copies
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028802)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028802)]
			[param: In]
			set;
		}

		/// <summary>
		/// CharsetType enum property.
		/// </summary>
		[DispId(1745028801)]
		CharsetType Charset
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028801)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028801)]
			[param: In]
			set;
		}

		/// <summary>
		/// By-value bool flag.
		/// </summary>
		[DispId(1745028800)]
		bool Modal
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028800)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028800)]
			[param: In]
			set;
		}

		/// <summary>
		/// By-value bool flag; the icon itself is supplied through SetStatusBarIcon.
		/// </summary>
		[DispId(1745028799)]
		bool ShowStatusBarIcon
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028799)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028799)]
			[param: In]
			set;
		}

		/// <summary>
		/// By-value bool flag.
		/// </summary>
		[DispId(1745028798)]
		bool AllowMouseToZoom
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028798)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028798)]
			[param: In]
			set;
		}

		/// <summary>
		/// By-value bool flag.
		/// </summary>
		[DispId(1745028797)]
		bool MouseWheel
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028797)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028797)]
			[param: In]
			set;
		}

		/// <summary>
		/// By-value bool flag.
		/// </summary>
		[DispId(1745028796)]
		bool ToolbarIE4
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028796)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028796)]
			[param: In]
			set;
		}

		/// <summary>
		/// PrintQualityType enum property.
		/// </summary>
		[DispId(1745028795)]
		PrintQualityType PrintQuality
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028795)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028795)]
			[param: In]
			set;
		}

		/// <summary>
		/// ColorModeType enum property.
		/// </summary>
		[DispId(1745028794)]
		ColorModeType ColorMode
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028794)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028794)]
			[param: In]
			set;
		}

		/// <summary>
		/// Read-only printer string; only a getter exists.
		/// </summary>
		[DispId(1745028793)]
		string DeviceName
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028793)]
			[return: MarshalAs(UnmanagedType.BStr)]
			get;
		}

		/// <summary>
		/// Read-only string, like DeviceName.
		/// </summary>
		[DispId(1745028792)]
		string DriverName
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028792)]
			[return: MarshalAs(UnmanagedType.BStr)]
			get;
		}

		/// <summary>
		/// Read-only string.
		/// </summary>
		[DispId(1745028791)]
		string Port
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028791)]
			[return: MarshalAs(UnmanagedType.BStr)]
			get;
		}

		/// <summary>
		/// By-value bool flag.
		/// </summary>
		[DispId(1745028790)]
		bool AllowPrinterDialog
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028790)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028790)]
			[param: In]
			set;
		}

		/// <summary>
		/// By-value bool flag.
		/// </summary>
		[DispId(1745028789)]
		bool DirectPrinting
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028789)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028789)]
			[param: In]
			set;
		}

		/// <summary>
		/// By-value bool flag.
		/// </summary>
		[DispId(1745028788)]
		bool ShowCopyClipboardButton
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028788)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028788)]
			[param: In]
			set;
		}

		/// <summary>
		/// By-value bool flag, distinct from the GenerateCustomButton method below.
		/// </summary>
		[DispId(1745028787)]
		bool ShowCustomButton
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028787)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028787)]
			[param: In]
			set;
		}

		/// <summary>
		/// Takes no arguments and returns nothing. As with every member here, a failing HRESULT
		/// from the component surfaces as a COMException, or as a mapped managed exception, at the
		/// call site.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1610811115)]
		void GenerateCustomButton();

		/// <summary>
		/// Argument-free call with the same exception behaviour as GenerateCustomButton.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1610811116)]
		void GenerateEndPrint();

		/// <summary>
		/// Argument-free call.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1610811117)]
		void GeneratePrintCancel();

		/// <summary>
		/// The picture crosses as an OLE picture interface pointer. Because it is by ref, the
		/// component could hand back a different object in the caller's variable.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1610811118)]
		void SetStatusBarIcon([In][Out][MarshalAs(UnmanagedType.Interface)] ref StdPicture Icon);

		/// <summary>
		/// Same StdPicture-by-ref convention as SetStatusBarIcon.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1610811119)]
		void SetEMailFormPicture([In][Out][MarshalAs(UnmanagedType.Interface)] ref StdPicture bmp);

		/// <summary>
		/// Icon is a method taking a picture, not a property, so it cannot be read back;
		/// IconFilename at the end takes a file path instead.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1610811120)]
		void Icon([In][Out][MarshalAs(UnmanagedType.Interface)] ref StdPicture Icon);

		/// <summary>
		/// By-value bool flag.
		/// </summary>
		[DispId(1745028786)]
		bool ShowArrows
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028786)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028786)]
			[param: In]
			set;
		}

		/// <summary>
		/// One of the few calls with plain [In] by-value arguments, so literals can be passed
		/// without temporaries. prScale selects the source scale and the float result is single
		/// precision.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1610811125)]
		float ConvertToTwip([In] PrinterScaleType prScale, [In] float Value);

		/// <summary>
		/// The inverse direction of ConvertToTwip, with the same by-value shape.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1610811126)]
		float ConvertFromTwip([In] PrinterScaleType prScale, [In] float Value);

		/// <summary>
		/// InputStr and a VBA.Collection of parameters both go by ref; the collection is a COM
		/// object, so managed code must pass a VBA.Collection instance, not a .NET collection.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1610811127)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string Substitution([In][Out][MarshalAs(UnmanagedType.BStr)] ref string InputStr, [In][Out][MarshalAs(UnmanagedType.Interface)] ref VBA.Collection Params);

		/// <summary>
		/// PageWidth is a by-value int property.
		/// </summary>
		[DispId(1745028785)]
		int PageWidth
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028785)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028785)]
			[param: In]
			set;
		}

		/// <summary>
		/// PageHeight is a by-value int property.
		/// </summary>
		[DispId(1745028784)]
		int PageHeight
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028784)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028784)]
			[param: In]
			set;
		}

		/// <summary>
		/// eOrientation getter; see OrientOpt for the separate option enum.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[SpecialName]
		[DispId(1745028783)]
		eOrientation get_Orientation();

		/// <summary>
		/// Setter of the Orientation pair; the getter-first order in the vtable must stay as
		/// declared.
		/// </summary>
		[SpecialName]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1745028783)]
		void set_Orientation([In][Out] ref eOrientation p0);

		/// <summary>
		/// ShowPrintable getter.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[SpecialName]
		[DispId(1745028782)]
		bool get_ShowPrintable();

		/// <summary>
		/// ShowPrintable setter by ref.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1745028782)]
		[SpecialName]
		void set_ShowPrintable([In][Out] ref bool p0);

		/// <summary>
		/// Declared as a plain int, unlike the colour properties below that carry the OLE_COLOR
		/// alias.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[SpecialName]
		[DispId(1745028781)]
		int get_ShowPrintableColor();

		/// <summary>
		/// Setter of ShowPrintableColor.
		/// </summary>
		[SpecialName]
		[DispId(1745028781)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void set_ShowPrintableColor([In][Out] ref int p0);

		/// <summary>
		/// All seven parameters are optional. The six object ones become Type.Missing when omitted,
		/// and vPageSize, having no DefaultParameterValue, gets ePaperSize's zero value. The BSTR
		/// result is returned to the caller as a string.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1610811128)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string AddPage([In][Out][Optional][MarshalAs(UnmanagedType.Struct)] ref object vMarginLeft, [In][Out][Optional][MarshalAs(UnmanagedType.Struct)] ref object vMarginRight, [In][Out][Optional][MarshalAs(UnmanagedType.Struct)] ref object vMarginTop, [In][Out][Optional][MarshalAs(UnmanagedType.Struct)] ref object vMarginBottom, [In][Out][Optional][MarshalAs(UnmanagedType.Struct)] ref object vPHS, [In][Out][Optional][MarshalAs(UnmanagedType.Struct)] ref object vPFS, [In][Out][Optional] ref ePaperSize vPageSize);

		/// <summary>
		/// Same six optional VARIANTs as AddPage but no page size, so AddPage and NewPage cannot be
		/// swapped positionally beyond the sixth argument.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1610811129)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string NewPage([In][Out][Optional][MarshalAs(UnmanagedType.Struct)] ref object vMarginLeft, [In][Out][Optional][MarshalAs(UnmanagedType.Struct)] ref object vMarginRight, [In][Out][Optional][MarshalAs(UnmanagedType.Struct)] ref object vMarginTop, [In][Out][Optional][MarshalAs(UnmanagedType.Struct)] ref object vMarginBottom, [In][Out][Optional][MarshalAs(UnmanagedType.Struct)] ref object vPHS, [In][Out][Optional][MarshalAs(UnmanagedType.Struct)] ref object vPFS);

		/// <summary>
		/// ShowBorder getter.
		/// </summary>
		[DispId(1745028780)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[SpecialName]
		bool get_ShowBorder();

		/// <summary>
		/// ShowBorder setter by ref.
		/// </summary>
		[DispId(1745028780)]
		[SpecialName]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void set_ShowBorder([In][Out] ref bool p0);

		/// <summary>
		/// Text defaults to "" through DefaultParameterValue, so omitting it sends an empty-string
		/// VARIANT rather than the missing marker. For example, AddTextAt("Total") sends Text
		/// "Total", missing vxPos and vyPos, Align prALLeft and etsStep prASLine.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1610811130)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string AddTextAt([In][Out][Optional][DefaultParameterValue("")][MarshalAs(UnmanagedType.Struct)] ref object Text, [In][Out][Optional][MarshalAs(UnmanagedType.Struct)] ref object vxPos, [In][Out][Optional][MarshalAs(UnmanagedType.Struct)] ref object vyPos, [In][Out][Optional][DefaultParameterValue(eAlignType.prALLeft)] ref eAlignType Align, [In][Out][Optional][DefaultParameterValue(eAutoStep.prASLine)] ref eAutoStep etsStep);

		/// <summary>
		/// CurrentFrame is a string, and AddFrame also returns a string.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[SpecialName]
		[DispId(1745028779)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string get_CurrentFrame();

		/// <summary>
		/// CurrentFrame setter taking the string by ref.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1745028779)]
		[SpecialName]
		void set_CurrentFrame([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

		/// <summary>
		/// CurrentPage is a string, and the page-adding calls also return strings.
		/// </summary>
		[SpecialName]
		[DispId(1745028778)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string get_CurrentPage();

		/// <summary>
		/// CurrentPage setter; string by ref.
		/// </summary>
		[DispId(1745028778)]
		[SpecialName]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void set_CurrentPage([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

		/// <summary>
		/// CurrentX is a 32-bit int.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[SpecialName]
		[DispId(1745028777)]
		int get_CurrentX();

		/// <summary>
		/// CurrentX setter by ref.
		/// </summary>
		[SpecialName]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1745028777)]
		void set_CurrentX([In][Out] ref int p0);

		/// <summary>
		/// CurrentY getter; int.
		/// </summary>
		[SpecialName]
		[DispId(1745028776)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int get_CurrentY();

		/// <summary>
		/// CurrentY setter by ref.
		/// </summary>
		[SpecialName]
		[DispId(1745028776)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void set_CurrentY([In][Out] ref int p0);

		/// <summary>
		/// The filename BSTR goes by ref and a BSTR comes back.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1610811131)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string RtfImport([In][Out][MarshalAs(UnmanagedType.BStr)] ref string Filename);

		/// <summary>
		/// sData is required; position and size are optional VARIANTs that become Type.Missing when
		/// left out.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1610811132)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string ParaText([In][Out][MarshalAs(UnmanagedType.BStr)] ref string sData, [In][Out][Optional][MarshalAs(UnmanagedType.Struct)] ref object vxPos, [In][Out][Optional][MarshalAs(UnmanagedType.Struct)] ref object vyPos, [In][Out][Optional][MarshalAs(UnmanagedType.Struct)] ref object vWidth, [In][Out][Optional][MarshalAs(UnmanagedType.Struct)] ref object vHeight);

		[DispId(1745028775)]
		[SpecialName]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.Struct)]
		object get_PageMarginLeft();

		/// <summary>
		/// The new margin is any VARIANT by ref, so a boxed int, double or string can be passed.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[SpecialName]
		[DispId(1745028775)]
		void set_PageMarginLeft([In][Out][MarshalAs(UnmanagedType.Struct)] ref object p0);

		/// <summary>
		/// Same VARIANT-as-object convention as PageMarginLeft.
		/// </summary>
		[DispId(1745028774)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[SpecialName]
		[return: MarshalAs(UnmanagedType.Struct)]
		object get_PageMarginRight();

		/// <summary>
		/// PageMarginRight setter.
		/// </summary>
		[SpecialName]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1745028774)]
		void set_PageMarginRight([In][Out][MarshalAs(UnmanagedType.Struct)] ref object p0);

		/// <summary>
		/// PageMarginTop getter returning a boxed VARIANT.
		/// </summary>
		[SpecialName]
		[DispId(1745028773)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.Struct)]
		object get_PageMarginTop();

		/// <summary>
		/// PageMarginTop setter.
		/// </summary>
		[DispId(1745028773)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[SpecialName]
		void set_PageMarginTop([In][Out][MarshalAs(UnmanagedType.Struct)] ref object p0);

		/// <summary>
		/// Read-only VARIANT; unbox with care, as with the margins.
		/// </summary>
		[DispId(1745028772)]
		object PageInsideWidth
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028772)]
			[return: MarshalAs(UnmanagedType.Struct)]
			get;
		}

		/// <summary>
		/// Read-only VARIANT.
		/// </summary>
		[DispId(1745028771)]
		object PageInsideHeight
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028771)]
			[return: MarshalAs(UnmanagedType.Struct)]
			get;
		}

		/// <summary>
		/// PageMarginBottom getter; it sits after the PageInside properties in vtable order.
		/// </summary>
		[SpecialName]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1745028770)]
		[return: MarshalAs(UnmanagedType.Struct)]
		object get_PageMarginBottom();

		/// <summary>
		/// PageMarginBottom setter.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[SpecialName]
		[DispId(1745028770)]
		void set_PageMarginBottom([In][Out][MarshalAs(UnmanagedType.Struct)] ref object p0);

		/// <summary>
		/// Read-only VARIANT.
		/// </summary>
		[DispId(1745028769)]
		object PageInsideLeft
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028769)]
			[return: MarshalAs(UnmanagedType.Struct)]
			get;
		}

		/// <summary>
		/// Read-only VARIANT.
		/// </summary>
		[DispId(1745028768)]
		object PageInsideTop
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028768)]
			[return: MarshalAs(UnmanagedType.Struct)]
			get;
		}

		/// <summary>
		/// Read-only VARIANT.
		/// </summary>
		[DispId(1745028767)]
		object PageInsideRight
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028767)]
			[return: MarshalAs(UnmanagedType.Struct)]
			get;
		}

		/// <summary>
		/// Read-only VARIANT.
		/// </summary>
		[DispId(1745028766)]
		object PageInsideBottom
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028766)]
			[return: MarshalAs(UnmanagedType.Struct)]
			get;
		}

		/// <summary>
		/// Declared setter before getter; because dual interfaces bind by slot order, this order
		/// must be kept.
		/// </summary>
		[SpecialName]
		[DispId(1745028765)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void set_PageHeaderSize([In][Out][MarshalAs(UnmanagedType.Struct)] ref object p0);

		/// <summary>
		/// PageHeaderSize getter, occupying the slot after its setter.
		/// </summary>
		[SpecialName]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1745028765)]
		[return: MarshalAs(UnmanagedType.Struct)]
		object get_PageHeaderSize();

		/// <summary>
		/// PageFooterSize setter, also declared before its getter.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1745028764)]
		[SpecialName]
		void set_PageFooterSize([In][Out][MarshalAs(UnmanagedType.Struct)] ref object p0);

		/// <summary>
		/// PageFooterSize getter.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1745028764)]
		[SpecialName]
		[return: MarshalAs(UnmanagedType.Struct)]
		object get_PageFooterSize();

		/// <summary>
		/// OLE_COLOR packs RGB as 0x00BBGGRR, so pure red is 0x000000FF = 255 and pure blue is
		/// 0x00FF0000. ColorTranslator.ToOle and FromOle convert to and from System.Drawing.Color.
		/// ComAliasName only records the alias and does not change marshaling.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[SpecialName]
		[DispId(1745028763)]
		[return: ComAliasName("stdole.OLE_COLOR")]
		uint get_BorderColor();

		/// <summary>
		/// BorderColor setter taking the OLE_COLOR uint by ref.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[SpecialName]
		[DispId(1745028763)]
		void set_BorderColor([In][Out][ComAliasName("stdole.OLE_COLOR")] ref uint p0);

		/// <summary>
		/// ePageNoType getter.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[SpecialName]
		[DispId(1745028762)]
		ePageNoType get_PageNumberType();

		/// <summary>
		/// ePageNoType setter.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[SpecialName]
		[DispId(1745028762)]
		void set_PageNumberType([In][Out] ref ePageNoType p0);

		/// <summary>
		/// sText is required. Omitted positions become Type.Missing, MaxPages defaults to false and
		/// Align to prALLeft.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1610811133)]
		void AddPageNumberAt([In][Out][MarshalAs(UnmanagedType.BStr)] ref string sText, [In][Out][Optional][MarshalAs(UnmanagedType.Struct)] ref object vxPos, [In][Out][Optional][MarshalAs(UnmanagedType.Struct)] ref object vyPos, [In][Out][Optional][DefaultParameterValue(false)] ref bool MaxPages, [In][Out][Optional][DefaultParameterValue(eAlignType.prALLeft)] ref eAlignType Align);

		/// <summary>
		/// With no argument, bMaxpages is sent as false.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1610811134)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string Page([In][Out][Optional][DefaultParameterValue(false)] ref bool bMaxpages);

		/// <summary>
		/// Same optional flag and default as Page, under a different DispId.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1610811135)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string PageNumber([In][Out][Optional][DefaultParameterValue(false)] ref bool bMaxpages);

		/// <summary>
		/// FontSize is a VARIANT, so the boxed type returned depends on what the component holds.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[SpecialName]
		[DispId(1745028761)]
		[return: MarshalAs(UnmanagedType.Struct)]
		object get_FontSize();

		/// <summary>
		/// Accepts any VARIANT by ref.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1745028761)]
		[SpecialName]
		void set_FontSize([In][Out][MarshalAs(UnmanagedType.Struct)] ref object p0);

		/// <summary>
		/// Font flags are VARIANT_BOOL getters and by-ref setters.
		/// </summary>
		[SpecialName]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1745028760)]
		bool get_FontBold();

		/// <summary>
		/// FontBold setter.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1745028760)]
		[SpecialName]
		void set_FontBold([In][Out] ref bool p0);

		/// <summary>
		/// FontItalic getter.
		/// </summary>
		[SpecialName]
		[DispId(1745028759)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		bool get_FontItalic();

		/// <summary>
		/// FontItalic setter.
		/// </summary>
		[SpecialName]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1745028759)]
		void set_FontItalic([In][Out] ref bool p0);

		/// <summary>
		/// FontStrikethru getter.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[SpecialName]
		[DispId(1745028758)]
		bool get_FontStrikethru();

		/// <summary>
		/// FontStrikethru setter.
		/// </summary>
		[SpecialName]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1745028758)]
		void set_FontStrikethru([In][Out] ref bool p0);

		/// <summary>
		/// FontUnderline getter.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[SpecialName]
		[DispId(1745028757)]
		bool get_FontUnderline();

		/// <summary>
		/// FontUnderline setter.
		/// </summary>
		[SpecialName]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1745028757)]
		void set_FontUnderline([In][Out] ref bool p0);

		/// <summary>
		/// FontName getter; a null BSTR becomes null.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[SpecialName]
		[DispId(1745028756)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string get_FontName();

		/// <summary>
		/// FontName setter.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1745028756)]
		[SpecialName]
		void set_FontName([In][Out][MarshalAs(UnmanagedType.BStr)] ref string p0);

		/// <summary>
		/// DrawWidth is a VARIANT getter.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1745028755)]
		[SpecialName]
		[return: MarshalAs(UnmanagedType.Struct)]
		object get_DrawWidth();

		/// <summary>
		/// DrawWidth setter.
		/// </summary>
		[SpecialName]
		[DispId(1745028755)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void set_DrawWidth([In][Out][MarshalAs(UnmanagedType.Struct)] ref object p0);

		/// <summary>
		/// The four coordinates are required VARIANTs, and only the shape kind is optional,
		/// defaulting to prLBLine.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1610811136)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string DrawLine([In][Out][MarshalAs(UnmanagedType.Struct)] ref object x1, [In][Out][MarshalAs(UnmanagedType.Struct)] ref object y1, [In][Out][MarshalAs(UnmanagedType.Struct)] ref object x2, [In][Out][MarshalAs(UnmanagedType.Struct)] ref object y2, [In][Out][Optional][DefaultParameterValue(eLineBox.prLBLine)] ref eLineBox lbLineBox);

		/// <summary>
		/// Three required VARIANTs, so boxed ints or doubles are both accepted.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1610811137)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string DrawCircle([In][Out][MarshalAs(UnmanagedType.Struct)] ref object xPos, [In][Out][MarshalAs(UnmanagedType.Struct)] ref object yPos, [In][Out][MarshalAs(UnmanagedType.Struct)] ref object Radius);

		/// <summary>
		/// Separate x and y radii, all required.
		/// </summary>
		[DispId(1610811138)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string DrawEllipse([In][Out][MarshalAs(UnmanagedType.Struct)] ref object xPos, [In][Out][MarshalAs(UnmanagedType.Struct)] ref object yPos, [In][Out][MarshalAs(UnmanagedType.Struct)] ref object xRad, [In][Out][MarshalAs(UnmanagedType.Struct)] ref object yRad);

		/// <summary>
		/// The whole polygon arrives as one VARIANT, so the point data must be packed into
		/// something that marshals as a single VARIANT, such as an array.
		/// </summary>
		[DispId(1610811139)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string DrawPolygon([In][Out][MarshalAs(UnmanagedType.Struct)] ref object ply);

		/// <summary>
		/// Five required VARIANTs: two corners and a radius.
		/// </summary>
		[DispId(1610811140)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string DrawRoundRect([In][Out][MarshalAs(UnmanagedType.Struct)] ref object x1, [In][Out][MarshalAs(UnmanagedType.Struct)] ref object y1, [In][Out][MarshalAs(UnmanagedType.Struct)] ref object x2, [In][Out][MarshalAs(UnmanagedType.Struct)] ref object y2, [In][Out][MarshalAs(UnmanagedType.Struct)] ref object Radius);

		/// <summary>
		/// The picture is named by a string whose interpretation is chosen by StoreType; position
		/// is required and size optional.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1610811141)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string DrawPicture([In][Out][MarshalAs(UnmanagedType.BStr)] ref string pix, [In][Out] ref eStoreType StoreType, [In][Out][MarshalAs(UnmanagedType.Struct)] ref object xPos, [In][Out][MarshalAs(UnmanagedType.Struct)] ref object yPos, [In][Out][Optional][MarshalAs(UnmanagedType.Struct)] ref object vWidth, [In][Out][Optional][MarshalAs(UnmanagedType.Struct)] ref object vHeight);

		/// <summary>
		/// The memory variant takes an OLE picture interface instead of a string and has no
		/// StoreType.
		/// </summary>
		[DispId(1610811142)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string DrawPictureMemory([In][Out][MarshalAs(UnmanagedType.Interface)] ref StdPicture pix, [In][Out][MarshalAs(UnmanagedType.Struct)] ref object xPos, [In][Out][MarshalAs(UnmanagedType.Struct)] ref object yPos, [In][Out][Optional][MarshalAs(UnmanagedType.Struct)] ref object vWidth, [In][Out][Optional][MarshalAs(UnmanagedType.Struct)] ref object vHeight);

		/// <summary>
		/// SetName, SymbolId and vParam are required, while xPos, yPos and vSize are optional,
		/// unlike most drawing calls where position is required.
		/// </summary>
		[DispId(1610811143)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string DrawSymbol([In][Out][MarshalAs(UnmanagedType.BStr)] ref string SetName, [In][Out][MarshalAs(UnmanagedType.BStr)] ref string SymbolId, [In][Out][MarshalAs(UnmanagedType.Struct)] ref object vParam, [In][Out][Optional][MarshalAs(UnmanagedType.Struct)] ref object xPos, [In][Out][Optional][MarshalAs(UnmanagedType.Struct)] ref object yPos, [In][Out][Optional][MarshalAs(UnmanagedType.Struct)] ref object vSize);

		/// <summary>
		/// Argument order is start arrow, start size, end arrow, end size, then the two points, so
		/// positional calls must follow that sequence.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1610811144)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string DrawArrow([In][Out] ref eArrowType atStart, [In][Out][MarshalAs(UnmanagedType.Struct)] ref object sizeStart, [In][Out] ref eArrowType atEnd, [In][Out][MarshalAs(UnmanagedType.Struct)] ref object sizeEnd, [In][Out][MarshalAs(UnmanagedType.Struct)] ref object x1, [In][Out][MarshalAs(UnmanagedType.Struct)] ref object y1, [In][Out][MarshalAs(UnmanagedType.Struct)] ref object x2, [In][Out][MarshalAs(UnmanagedType.Struct)] ref object y2);

		/// <summary>
		/// Two required VARIANT coordinates.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1610811145)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string DrawPSet([In][Out][MarshalAs(UnmanagedType.Struct)] ref object xPos, [In][Out][MarshalAs(UnmanagedType.Struct)] ref object yPos);

		/// <summary>
		/// OldPage defaults to "" when omitted.
		/// </summary>
		[DispId(1610811146)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string AddPageTemplate([In][Out][Optional][DefaultParameterValue("")][MarshalAs(UnmanagedType.BStr)] ref string OldPage);

		/// <summary>
		/// Takes no arguments and returns one BSTR.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1610811147)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string GetAllStyles();

		/// <summary>
		/// Style name by ref.
		/// </summary>
		[DispId(1610811148)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void ApplyStyle([In][Out][MarshalAs(UnmanagedType.BStr)] ref string Name);

		/// <summary>
		/// Only Name is required. Colours here are optional VARIANTs, not OLE_COLOR uints, so
		/// omitting any of them sends Type.Missing.
		/// </summary>
		[DispId(1610811149)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string AddStyle([In][Out][MarshalAs(UnmanagedType.BStr)] ref string Name, [In][Out][Optional][MarshalAs(UnmanagedType.Struct)] ref object FontName, [In][Out][Optional][MarshalAs(UnmanagedType.Struct)] ref object FontSize, [In][Out][Optional][MarshalAs(UnmanagedType.Struct)] ref object Bold, [In][Out][Optional][MarshalAs(UnmanagedType.Struct)] ref object Underline, [In][Out][Optional][MarshalAs(UnmanagedType.Struct)] ref object Italic, [In][Out][Optional][MarshalAs(UnmanagedType.Struct)] ref object ForeColor, [In][Out][Optional][MarshalAs(UnmanagedType.Struct)] ref object BackColor);

		/// <summary>
		/// Prop names the style property as text, and NewValue is any VARIANT.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1610811150)]
		void ModifyStyle([In][Out][MarshalAs(UnmanagedType.BStr)] ref string Style, [In][Out][MarshalAs(UnmanagedType.BStr)] ref string Prop, [In][Out][MarshalAs(UnmanagedType.Struct)] ref object NewValue);

		/// <summary>
		/// Filename in, string out.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1610811151)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string FileToString([In][Out][MarshalAs(UnmanagedType.BStr)] ref string Filename);

		/// <summary>
		/// TextRotation is an int.
		/// </summary>
		[SpecialName]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1745028754)]
		int get_TextRotation();

		/// <summary>
		/// TextRotation setter.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1745028754)]
		[SpecialName]
		void set_TextRotation([In][Out] ref int p0);

		/// <summary>
		/// eLeadingType getter.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[SpecialName]
		[DispId(1745028753)]
		eLeadingType get_LeadingType();

		/// <summary>
		/// eLeadingType setter.
		/// </summary>
		[SpecialName]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1745028753)]
		void set_LeadingType([In][Out] ref eLeadingType p0);

		/// <summary>
		/// LeadingVal is a double, unlike most numeric members here, which are int or float.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[SpecialName]
		[DispId(1745028752)]
		double get_LeadingVal();

		/// <summary>
		/// LeadingVal setter by ref.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[SpecialName]
		[DispId(1745028752)]
		void set_LeadingVal([In][Out] ref double p0);

		/// <summary>
		/// Takes an MSXML DOM document and an ADO Recordset as interface pointers. The document
		/// type matches what ReadForm returns, so its result can be passed straight in.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1610811152)]
		void FormADO([In][Out][MarshalAs(UnmanagedType.Interface)] ref IXMLDOMDocument2 xml, [In][Out][MarshalAs(UnmanagedType.Interface)] ref Recordset oRecordset);

		/// <summary>
		/// Returns an IXMLDOMDocument2, which FormADO, FormDisplay and LoadXML all accept.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1610811153)]
		[return: MarshalAs(UnmanagedType.Interface)]
		IXMLDOMDocument2 ReadForm([In][Out][MarshalAs(UnmanagedType.BStr)] ref string Filename);

		/// <summary>
		/// All four arguments are required; the parameters travel in a VBA.Collection and the start
		/// point as VARIANTs.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1610811154)]
		void FormDisplay([In][Out][MarshalAs(UnmanagedType.Interface)] ref IXMLDOMDocument2 xml, [In][Out][MarshalAs(UnmanagedType.Interface)] ref VBA.Collection colParam, [In][Out][MarshalAs(UnmanagedType.Struct)] ref object xStart, [In][Out][MarshalAs(UnmanagedType.Struct)] ref object yStart);

		/// <summary>
		/// Item-keyed string pair; DocInfoGet reads by the same Item string.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1610811155)]
		void DocInfoSet([In][Out][MarshalAs(UnmanagedType.BStr)] ref string Item, [In][Out][MarshalAs(UnmanagedType.BStr)] ref string Value);

		/// <summary>
		/// Reads the value stored under an Item name.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1610811156)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string DocInfoGet([In][Out][MarshalAs(UnmanagedType.BStr)] ref string Item);

		/// <summary>
		/// Takes three strings; the page-adding, AddFrame and drawing calls all return strings.
		/// </summary>
		[DispId(1610811157)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string AddReference([In][Out][MarshalAs(UnmanagedType.BStr)] ref string Page, [In][Out][MarshalAs(UnmanagedType.BStr)] ref string Frame, [In][Out][MarshalAs(UnmanagedType.BStr)] ref string Element);

		/// <summary>
		/// Each export call takes a single output location BSTR by ref and returns nothing.
		/// </summary>
		[DispId(1610811158)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void ExportBMP([In][Out][MarshalAs(UnmanagedType.BStr)] ref string OutputLocation);

		/// <summary>
		/// Same one-argument shape as ExportBMP.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1610811159)]
		void ExportJPG([In][Out][MarshalAs(UnmanagedType.BStr)] ref string OutputLocation);

		/// <summary>
		/// Same one-argument shape.
		/// </summary>
		[DispId(1610811160)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void ExportHTML([In][Out][MarshalAs(UnmanagedType.BStr)] ref string OutputLocation);

		/// <summary>
		/// Same one-argument shape; PDFCompression near the end is a separate int property.
		/// </summary>
		[DispId(1610811161)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void ExportPDF([In][Out][MarshalAs(UnmanagedType.BStr)] ref string OutputLocation);

		/// <summary>
		/// Same one-argument shape.
		/// </summary>
		[DispId(1610811162)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void ExportRTF([In][Out][MarshalAs(UnmanagedType.BStr)] ref string OutputLocation);

		/// <summary>
		/// Same one-argument shape.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1610811163)]
		void ExportText([In][Out][MarshalAs(UnmanagedType.BStr)] ref string OutputLocation);

		/// <summary>
		/// Text and bct are required. bAddCheckDigit has no DefaultParameterValue, so omitting it
		/// sends false.
		/// </summary>
		[DispId(1610811164)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string AddBarCode([In][Out][MarshalAs(UnmanagedType.BStr)] ref string Text, [In][Out] ref BarCodeType bct, [In][Out][Optional][MarshalAs(UnmanagedType.Struct)] ref object vxPos, [In][Out][Optional][MarshalAs(UnmanagedType.Struct)] ref object vyPos, [In][Out][Optional][MarshalAs(UnmanagedType.Struct)] ref object vWidth, [In][Out][Optional][MarshalAs(UnmanagedType.Struct)] ref object vHeight, [In][Out][Optional] ref bool bAddCheckDigit);

		/// <summary>
		/// BackColor uses the OLE_COLOR 0x00BBGGRR layout described at BorderColor.
		/// </summary>
		[SpecialName]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1745028751)]
		[return: ComAliasName("stdole.OLE_COLOR")]
		uint get_BackColor();

		/// <summary>
		/// BackColor setter.
		/// </summary>
		[SpecialName]
		[DispId(1745028751)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void set_BackColor([In][Out][ComAliasName("stdole.OLE_COLOR")] ref uint p0);

		/// <summary>
		/// ForeColor getter in OLE_COLOR form.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[SpecialName]
		[DispId(1745028750)]
		[return: ComAliasName("stdole.OLE_COLOR")]
		uint get_ForeColor();

		/// <summary>
		/// ForeColor setter.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[SpecialName]
		[DispId(1745028750)]
		void set_ForeColor([In][Out][ComAliasName("stdole.OLE_COLOR")] ref uint p0);

		/// <summary>
		/// FillColor getter.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1745028749)]
		[SpecialName]
		[return: ComAliasName("stdole.OLE_COLOR")]
		uint get_FillColor();

		/// <summary>
		/// FillColor setter.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1745028749)]
		[SpecialName]
		void set_FillColor([In][Out][ComAliasName("stdole.OLE_COLOR")] ref uint p0);

		/// <summary>
		/// FillStyle getter, typed uint.
		/// </summary>
		[DispId(1745028748)]
		[SpecialName]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[return: ComAliasName("stdole.OLE_COLOR")]
		uint get_FillStyle();

		/// <summary>
		/// FillStyle setter.
		/// </summary>
		[DispId(1745028748)]
		[SpecialName]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void set_FillStyle([In][Out][ComAliasName("stdole.OLE_COLOR")] ref uint p0);

		/// <summary>
		/// LineColor getter in OLE_COLOR form.
		/// </summary>
		[DispId(1745028747)]
		[SpecialName]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[return: ComAliasName("stdole.OLE_COLOR")]
		uint get_LineColor();

		/// <summary>
		/// LineColor setter.
		/// </summary>
		[SpecialName]
		[DispId(1745028747)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void set_LineColor([In][Out][ComAliasName("stdole.OLE_COLOR")] ref uint p0);

		/// <summary>
		/// Typed with the VB runtime's DrawStyleConstants enum.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1745028746)]
		[SpecialName]
		DrawStyleConstants get_LineType();

		/// <summary>
		/// LineType setter.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1745028746)]
		[SpecialName]
		void set_LineType([In][Out] ref DrawStyleConstants p0);

		/// <summary>
		/// Argument-free call.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1610811165)]
		void ClearFrame();

		/// <summary>
		/// Takes an already-loaded MSXML document, whereas LoadXMLFromFile takes a path.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1610811166)]
		void LoadXML([In][Out][MarshalAs(UnmanagedType.Interface)] ref IXMLDOMDocument2 xml);

		/// <summary>
		/// File-path counterpart of LoadXML.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1610811167)]
		void LoadXMLFromFile([In][Out][MarshalAs(UnmanagedType.BStr)] ref string Filename);

		/// <summary>
		/// Writes to the given filename.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1610811168)]
		void SaveXML([In][Out][MarshalAs(UnmanagedType.BStr)] ref string Filename);

		/// <summary>
		/// Argument-free call.
		/// </summary>
		[DispId(1610811169)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void NewReport();

		/// <summary>
		/// The two collections are required; CX and CY are optional VARIANTs and etsStep defaults
		/// to prASLine. The bool result comes back as VARIANT_BOOL.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1610811170)]
		bool Tabulate([In][Out][MarshalAs(UnmanagedType.Interface)] ref VBA.Collection colFieldValues, [In][Out][MarshalAs(UnmanagedType.Interface)] ref VBA.Collection colFieldDefs, [In][Out][Optional][MarshalAs(UnmanagedType.Struct)] ref object CX, [In][Out][Optional][MarshalAs(UnmanagedType.Struct)] ref object CY, [In][Out][Optional][DefaultParameterValue(eAutoStep.prASLine)] ref eAutoStep etsStep);

		/// <summary>
		/// Every argument is an optional VARIANT, so C# named arguments such as
		/// ModifyReport(ShowVerticalLines: true) set one value and send Type.Missing for the rest.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1610811171)]
		void ModifyReport([In][Out][Optional][MarshalAs(UnmanagedType.Struct)] ref object GroupCol, [In][Out][Optional][MarshalAs(UnmanagedType.Struct)] ref object LineAroundReport, [In][Out][Optional][MarshalAs(UnmanagedType.Struct)] ref object LineBeforeCalc, [In][Out][Optional][MarshalAs(UnmanagedType.Struct)] ref object LineAfterCalc, [In][Out][Optional][MarshalAs(UnmanagedType.Struct)] ref object ShowVerticalLines, [In][Out][Optional][MarshalAs(UnmanagedType.Struct)] ref object ShowHorizontalLines);

		/// <summary>
		/// Headers and bWidths default to false and etsStep to prASLine.
		/// </summary>
		[DispId(1610811172)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void RecordsetReport([In][Out][MarshalAs(UnmanagedType.Interface)] ref Recordset oRecordset, [In][Out][Optional][DefaultParameterValue(false)] ref bool Headers, [In][Out][Optional][DefaultParameterValue(false)] ref bool bWidths, [In][Out][Optional][DefaultParameterValue(eAutoStep.prASLine)] ref eAutoStep etsStep);

		/// <summary>
		/// Takes only the recordset.
		/// </summary>
		[DispId(1610811173)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void ReportHeaders([In][Out][MarshalAs(UnmanagedType.Interface)] ref Recordset oRecordset);

		/// <summary>
		/// All ten arguments are required, including Fmt as a VARIANT, so every column needs a full
		/// definition.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1610811174)]
		void NewColumn([In][Out][MarshalAs(UnmanagedType.BStr)] ref string Id, [In][Out][MarshalAs(UnmanagedType.BStr)] ref string Title, [In][Out] ref int ColWidth, [In][Out] ref int ColSpaceLeft, [In][Out] ref int ColSpaceRight, [In][Out] ref int DecSpace, [In][Out] ref eColAlign Align, [In][Out][MarshalAs(UnmanagedType.Struct)] ref object Fmt, [In][Out] ref eFormatType FormatType, [In][Out] ref eCalcType CalcType);

		/// <summary>
		/// Only Id is required. For example, ModifyColumn("Qty", ColWidth: 2000) sends Title as
		/// Type.Missing, ColWidth 2000, the other three ints as -1, Align prCAMixed, Fmt
		/// Type.Missing, FormatType prFTAuto and CalcType prCTNone.
		/// </summary>
		[DispId(1610811175)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void ModifyColumn([In][Out][MarshalAs(UnmanagedType.BStr)] ref string Id, [In][Out][Optional][MarshalAs(UnmanagedType.Struct)] ref object Title, [In][Out][Optional][DefaultParameterValue(-1)] ref int ColWidth, [In][Out][Optional][DefaultParameterValue(-1)] ref int ColSpaceLeft, [In][Out][Optional][DefaultParameterValue(-1)] ref int ColSpaceRight, [In][Out][Optional][DefaultParameterValue(-1)] ref int DecSpace, [In][Out][Optional][DefaultParameterValue(eColAlign.prCAMixed)] ref eColAlign Align, [In][Out][Optional][MarshalAs(UnmanagedType.Struct)] ref object Fmt, [In][Out][Optional][DefaultParameterValue(eFormatType.prFTAuto)] ref eFormatType FormatType, [In][Out][Optional][DefaultParameterValue(eCalcType.prCTNone)] ref eCalcType CalcType);

		/// <summary>
		/// Argument-free call.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1610811176)]
		void About();

		/// <summary>
		/// Line defaults to false.
		/// </summary>
		[DispId(1610811177)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string GetStyle([In][Out][MarshalAs(UnmanagedType.BStr)] ref string Name, [In][Out][Optional][DefaultParameterValue(false)] ref bool Line);

		/// <summary>
		/// Returns a 32-bit int.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1610811178)]
		int TotalPages();

		/// <summary>
		/// Argument-free call.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1610811179)]
		void KillDoc();

		/// <summary>
		/// start is required and nEnd defaults to -1, so DeletePage(3) sends start 3 and nEnd -1.
		/// </summary>
		[DispId(1610811180)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void DeletePage([In][Out] ref int start, [In][Out][Optional][DefaultParameterValue(-1)] ref int nEnd);

		/// <summary>
		/// Same start and nEnd shape and default as DeletePage.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1610811181)]
		void ClearPage([In][Out] ref int start, [In][Out][Optional][DefaultParameterValue(-1)] ref int nEnd);

		/// <summary>
		/// Color has no DefaultParameterValue, so omitting it sends 0. sFontName defaults to "" and
		/// both style flags to false.
		/// </summary>
		[DispId(1610811182)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void Watermark([In][Out][MarshalAs(UnmanagedType.BStr)] ref string Text, [In][Out][Optional][ComAliasName("stdole.OLE_COLOR")] ref uint Color, [In][Out][Optional][DefaultParameterValue("")][MarshalAs(UnmanagedType.BStr)] ref string sFontName, [In][Out][Optional][DefaultParameterValue(false)] ref bool bBold, [In][Out][Optional][DefaultParameterValue(false)] ref bool bItalic);

		/// <summary>
		/// Grid is marshaled as IDispatch, so any automation object can be passed, and a managed
		/// object must be COM-visible to cross.
		/// </summary>
		[DispId(1610811183)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void GridReport([In][Out][MarshalAs(UnmanagedType.IDispatch)] ref object Grid, [In][Out][Optional][DefaultParameterValue(eAutoStep.prASLine)] ref eAutoStep etsStep);

		/// <summary>
		/// Takes one VARIANT by ref and returns an int.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1610811184)]
		int C_Twips([In][Out][MarshalAs(UnmanagedType.Struct)] ref object Value);

		/// <summary>
		/// A non-indexed ePaperSize property, separate from the indexed PaperSize that takes
		/// pageName.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[SpecialName]
		[DispId(1745028745)]
		ePaperSize get_PageSize();

		/// <summary>
		/// PageSize setter.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1745028745)]
		[SpecialName]
		void set_PageSize([In][Out] ref ePaperSize p0);

		/// <summary>
		/// Name and all four geometry VARIANTs are required, and a string is returned.
		/// </summary>
		[DispId(1610811185)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string AddFrame([In][Out][MarshalAs(UnmanagedType.BStr)] ref string Name, [In][Out][MarshalAs(UnmanagedType.Struct)] ref object vxp, [In][Out][MarshalAs(UnmanagedType.Struct)] ref object vyp, [In][Out][MarshalAs(UnmanagedType.Struct)] ref object vw, [In][Out][MarshalAs(UnmanagedType.Struct)] ref object vh);

		/// <summary>
		/// Same parameter shape and omission rules as AddPage.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1610811186)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string AddFirstPage([In][Out][Optional][MarshalAs(UnmanagedType.Struct)] ref object MarginLeft, [In][Out][Optional][MarshalAs(UnmanagedType.Struct)] ref object MarginRight, [In][Out][Optional][MarshalAs(UnmanagedType.Struct)] ref object MarginTop, [In][Out][Optional][MarshalAs(UnmanagedType.Struct)] ref object MarginBottom, [In][Out][Optional][MarshalAs(UnmanagedType.Struct)] ref object vPHS, [In][Out][Optional][MarshalAs(UnmanagedType.Struct)] ref object vPFS, [In][Out][Optional] ref ePaperSize vPageSize);

		/// <summary>
		/// Argument-free int result.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1610811187)]
		int ParaNextY();

		/// <summary>
		/// Argument-free int; the next three share this shape.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1610811188)]
		int FrameLeft();

		/// <summary>
		/// Argument-free int.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1610811189)]
		int FrameTop();

		/// <summary>
		/// Argument-free int.
		/// </summary>
		[DispId(1610811190)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int FrameWidth();

		/// <summary>
		/// Argument-free int.
		/// </summary>
		[DispId(1610811191)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		int FrameHeight();

		/// <summary>
		/// Number goes by ref, so the component could change the caller's int.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1610811192)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string RomanNumber([In][Out] ref int Number);

		/// <summary>
		/// Uses the same ePreviewExport enum as EmailFileType and OutputFileType.
		/// </summary>
		[DispId(1745028743)]
		ePreviewExport ShowExportList
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028743)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028743)]
			[param: In]
			set;
		}

		/// <summary>
		/// The data is a System.Array by ref, and etsStep defaults to prASLine.
		/// </summary>
		[DispId(1610811193)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void ArrayReport([In][Out] ref Array Dt, [In][Out][Optional][DefaultParameterValue(eAutoStep.prASLine)] ref eAutoStep etsStep);

		/// <summary>
		/// frm is marshaled as IDispatch. X and Y are required ints, while Width and Height are
		/// floats that default to -1 when omitted.
		/// </summary>
		[DispId(1610811194)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void DrawForm([In][Out][MarshalAs(UnmanagedType.IDispatch)] ref object frm, [In][Out] ref int X, [In][Out] ref int Y, [In][Out][Optional][DefaultParameterValue((float)(-1))] ref float Width, [In][Out][Optional][DefaultParameterValue((float)(-1))] ref float Height);

		/// <summary>
		/// Filename in, nothing returned.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1610811195)]
		void LoadTextFile([In][Out][MarshalAs(UnmanagedType.BStr)] ref string Filename);

		/// <summary>
		/// By-value bool, distinct from ShowPrintOrientation.
		/// </summary>
		[DispId(1745028742)]
		bool ShowPrintOrientationAsPreview
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028742)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028742)]
			[param: In]
			set;
		}

		/// <summary>
		/// Email settings are by-value BSTR properties, so direct assignment works.
		/// </summary>
		[DispId(1745028741)]
		string EmailListofRecipients
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028741)]
			[return: MarshalAs(UnmanagedType.BStr)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028741)]
			[param: In]
			[param: MarshalAs(UnmanagedType.BStr)]
			set;
		}

		/// <summary>
		/// By-value BSTR property.
		/// </summary>
		[DispId(1745028740)]
		string EmailSubject
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028740)]
			[return: MarshalAs(UnmanagedType.BStr)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028740)]
			[param: In]
			[param: MarshalAs(UnmanagedType.BStr)]
			set;
		}

		/// <summary>
		/// By-value BSTR property.
		/// </summary>
		[DispId(1745028739)]
		string EmailBody
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028739)]
			[return: MarshalAs(UnmanagedType.BStr)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028739)]
			[param: In]
			[param: MarshalAs(UnmanagedType.BStr)]
			set;
		}

		/// <summary>
		/// By-value BSTR property.
		/// </summary>
		[DispId(1745028738)]
		string EmailFilename
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028738)]
			[return: MarshalAs(UnmanagedType.BStr)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028738)]
			[param: In]
			[param: MarshalAs(UnmanagedType.BStr)]
			set;
		}

		/// <summary>
		/// Same ePreviewExport enum as ShowExportList.
		/// </summary>
		[DispId(1745028737)]
		ePreviewExport EmailFileType
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028737)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028737)]
			[param: In]
			set;
		}

		/// <summary>
		/// By-value bool.
		/// </summary>
		[DispId(1745028736)]
		bool EmailAutomaticSend
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028736)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028736)]
			[param: In]
			set;
		}

		/// <summary>
		/// Read-only int.
		/// </summary>
		[DispId(1745028735)]
		int MarginHeight
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028735)]
			get;
		}

		/// <summary>
		/// Read-only int.
		/// </summary>
		[DispId(1745028734)]
		int MarginWidth
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028734)]
			get;
		}

		/// <summary>
		/// Read-only int.
		/// </summary>
		[DispId(1745028733)]
		int PrintWidth
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028733)]
			get;
		}

		/// <summary>
		/// Read-only int.
		/// </summary>
		[DispId(1745028732)]
		int PrintHeight
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028732)]
			get;
		}

		/// <summary>
		/// Path as a BSTR by ref.
		/// </summary>
		[DispId(1610811196)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void ShowRTF([In][Out][MarshalAs(UnmanagedType.BStr)] ref string RTFFile);

		/// <summary>
		/// By-value bool.
		/// </summary>
		[DispId(1745028731)]
		bool ShowEmailAutomaticUI
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028731)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028731)]
			[param: In]
			set;
		}

		/// <summary>
		/// Unlike the other shapes, the angles and aspect are by-ref floats rather than VARIANTs,
		/// so they must be float-typed variables or omitted-ref temporaries.
		/// </summary>
		[DispId(1610811203)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string DrawArc([In][Out][MarshalAs(UnmanagedType.Struct)] ref object xPos, [In][Out][MarshalAs(UnmanagedType.Struct)] ref object yPos, [In][Out][MarshalAs(UnmanagedType.Struct)] ref object Radius, [In][Out] ref float dStart, [In][Out] ref float dEnd, [In][Out] ref float dAspect);

		/// <summary>
		/// By-value bool.
		/// </summary>
		[DispId(1745028933)]
		bool ShowInTaskBar
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028933)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028933)]
			[param: In]
			set;
		}

		/// <summary>
		/// Typed as int, not bool, so callers pass a number.
		/// </summary>
		[DispId(1745028935)]
		int Collate
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028935)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028935)]
			[param: In]
			set;
		}

		/// <summary>
		/// ePreviewExport getter.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[SpecialName]
		[DispId(1745028938)]
		ePreviewExport get_OutputFileType();

		/// <summary>
		/// ePreviewExport setter.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[SpecialName]
		[DispId(1745028938)]
		void set_OutputFileType([In][Out] ref ePreviewExport p0);

		/// <summary>
		/// A property whose own name starts with Set, which is why its accessors read
		/// get_SetPrintToFile and set_SetPrintToFile.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		[DispId(1745028937)]
		[SpecialName]
		bool get_SetPrintToFile();

		/// <summary>
		/// Setter of the SetPrintToFile pair.
		/// </summary>
		[DispId(1745028937)]
		[SpecialName]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void set_SetPrintToFile([In][Out] ref bool p0);

		/// <summary>
		/// Read-only int.
		/// </summary>
		[DispId(1745028940)]
		int MaxUserText
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028940)]
			get;
		}

		/// <summary>
		/// By-value int property.
		/// </summary>
		[DispId(1745028941)]
		int PDFCompression
		{
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028941)]
			get;
			[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
			[DispId(1745028941)]
			[param: In]
			set;
		}

		/// <summary>
		/// File-path counterpart of the Icon method, which takes a StdPicture instead.
		/// </summary>
		[DispId(1610811216)]
		[MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
		void IconFilename([In][Out][MarshalAs(UnmanagedType.BStr)] ref string Filename);
	}
}
