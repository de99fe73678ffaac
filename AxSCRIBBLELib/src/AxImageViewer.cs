/*
 * Hosts an ActiveX image-viewer control inside a Windows Forms AxHost so .NET code can place it on
 * a form and drive it through typed members. AxHost creates the COM object from the class id;
 * AttachInterfaces then stores the control's dispatch interface in ocx, and CreateSink registers
 * an event sink on the control's connection point. Every public property and method afterwards
 * forwards straight to ocx and throws InvalidActiveXStateException while ocx is still null, so
 * nothing works before the control exists. Color properties and picture arguments are converted
 * between .NET and OLE types on the way through; every other value passes unchanged. Events from
 * the control re-enter through the internal RaiseOn methods, which invoke the handlers subscribed
 * to the public events.
 */
using System;
using System.ComponentModel;
using System.Runtime.InteropServices;
using System.Windows.Forms;
using System.Drawing;
using System.Drawing.Design;

namespace AxSCRIBBLELib
{
    /// <summary>
    /// DefaultEvent makes the Windows Forms designer pick SelectionRectDrawn when a developer
    /// double-clicks the control, and DesignTimeVisible(true) lets the wrapper appear on design
    /// surfaces. The Clsid attribute holds the same class id that the constructor passes to AxHost,
    /// so the two strings must be kept identical; a mismatch would describe one COM class to tools
    /// while creating another at run time.
    /// </summary>
    [DefaultEvent("SelectionRectDrawn")]
    [DesignTimeVisible(true)]
    [AxHost.Clsid("{e589da78-ad4c-4fc5-b6b9-9e47b110679e}")]
    public class AxImageViewer : AxHost
    {
        /// <summary>
        /// Typed interface to the live ActiveX object. It stays null until AttachInterfaces
        /// succeeds, and every public property and method tests it first, throwing
        /// InvalidActiveXStateException instead of dereferencing null. The wrapper keeps no cached
        /// copy of any property, so each read is a fresh call to the control.
        /// </summary>
        private SCRIBBLELib._DImageViewer ocx = null;
        /// <summary>
        /// Event sink created in CreateSink with a reference to this wrapper and registered on the
        /// control's _DImageViewerEvents connection point. Holding it in a field keeps the sink
        /// object referenced for as long as the wrapper lives.
        /// </summary>
        private AxImageViewerEventMulticaster eventMulticaster = null;
        /// <summary>
        /// Registration handle returned by ConnectionPointCookie in CreateSink; DetachSink calls
        /// Disconnect on it. It stays null if CreateSink threw, in which case DetachSink's catch
        /// absorbs the resulting NullReferenceException.
        /// </summary>
        private ConnectionPointCookie cookie = null;

        /// <summary>
        /// Passes the class id string to AxHost, which uses it later to create the COM object.
        /// Nothing is created here, so ocx is still null after construction and any property or
        /// method touched before the control is created throws InvalidActiveXStateException.
        /// </summary>
        public AxImageViewer() : base("e589da78-ad4c-4fc5-b6b9-9e47b110679e")
        {
        }

        /// <summary>
        /// DispId(1) records the dispatch number of the matching member in the control, while the
        /// accessors themselves call through the typed ocx interface. Hidden serialization keeps
        /// the designer from writing a FileName assignment into generated setup code, where the
        /// setter would run before ocx is attached and throw.
        /// </summary>
        [DispId(1)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string FileName
        {
            // Reads the value from the control on each call; a null string from the control is
            // passed back unchanged.
            get
            {
                // Guard shared by every accessor and method below: with no attached control, the
                // member name and the invoke kind go into InvalidActiveXStateException, so the
                // message identifies exactly which call came too early.
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("FileName", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                else
                    return ocx.FileName;
            }
            // Writes straight through to the control; no validation, trimming or path check
            // happens here, so an empty or null string reaches the control as given.
            set
            {
                if (ocx == null)
                {
                    // PropertySet rather than PropertyGet is reported, so a caller can tell a
                    // failed write from a failed read of the same property.
                    throw new AxHost.InvalidActiveXStateException("FileName", AxHost.ActiveXInvokeKind.PropertySet);
                }
                else
                    ocx.FileName = value;
            }
        }

        /// <summary>
        /// Floating-point value passed both ways unchanged. The wrapper applies no range check, so
        /// zero, negative values or NaN reach the control exactly as written, and the control alone
        /// decides how to treat them.
        /// </summary>
        [DispId(2)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual double ViewSize
        {
            // Because no copy is kept in the wrapper, reading after a write returns whatever the
            // control reports, which may differ from the value written if the control adjusts it.
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("ViewSize", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                else
                    return ocx.ViewSize;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("ViewSize", AxHost.ActiveXInvokeKind.PropertySet);
                }
                else
                    ocx.ViewSize = value;
            }
        }

        /// <summary>
        /// Declared short, so only -32768 to 32767 can be expressed; which of those values the
        /// control accepts is not checked here.
        /// </summary>
        [DispId(3)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short View
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("View", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                else
                    return ocx.View;
            }
            // The value is forwarded with no mapping, so a caller sees the control's own
            // interpretation of each number.
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("View", AxHost.ActiveXInvokeKind.PropertySet);
                }
                else
                    ocx.View = value;
            }
        }

        /// <summary>
        /// Boolean forwarded as is; interop marshals it to the control's boolean type, so true and
        /// false are the only possible inputs.
        /// </summary>
        [DispId(4)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool Border
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("Border", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                else
                    return ocx.Border;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("Border", AxHost.ActiveXInvokeKind.PropertySet);
                }
                else
                    ocx.Border = value;
            }
        }

        /// <summary>
        /// Same pass-through shape as Border: read and written on the control directly, with the
        /// null-ocx guard as the only logic in the wrapper.
        /// </summary>
        [DispId(5)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool HighQuality
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("HighQuality", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                else
                    return ocx.HighQuality;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("HighQuality", AxHost.ActiveXInvokeKind.PropertySet);
                }
                else
                    ocx.HighQuality = value;
            }
        }

        /// <summary>
        /// Boolean pass-through; toggling it changes state inside the control only, and no wrapper
        /// field records the previous value.
        /// </summary>
        [DispId(6)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool OutputGrayScale
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("OutputGrayScale", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                else
                    return ocx.OutputGrayScale;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("OutputGrayScale", AxHost.ActiveXInvokeKind.PropertySet);
                }
                else
                    ocx.OutputGrayScale = value;
            }
        }

        /// <summary>
        /// Short on the .NET side, so values above 32767 cannot be expressed through this property.
        /// Both accessors forward to ocx with no range check.
        /// </summary>
        [DispId(7)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short FileWidth
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("FileWidth", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                else
                    return ocx.FileWidth;
            }
            // A setter exists, so the value can be written as well as read; the wrapper does not
            // tie it to FileHeight, and changing one leaves the other as the control holds it.
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("FileWidth", AxHost.ActiveXInvokeKind.PropertySet);
                }
                else
                    ocx.FileWidth = value;
            }
        }

        /// <summary>
        /// Same short range limit and no-check forwarding as FileWidth.
        /// </summary>
        [DispId(8)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short FileHeight
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("FileHeight", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                else
                    return ocx.FileHeight;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("FileHeight", AxHost.ActiveXInvokeKind.PropertySet);
                }
                else
                    ocx.FileHeight = value;
            }
        }

        /// <summary>
        /// String path handed to the control unchanged; whether the file exists is not checked
        /// here, so a missing file becomes the control's concern.
        /// </summary>
        [DispId(9)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string CursorFileName
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("CursorFileName", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                else
                    return ocx.CursorFileName;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("CursorFileName", AxHost.ActiveXInvokeKind.PropertySet);
                }
                else
                    ocx.CursorFileName = value;
            }
        }

        /// <summary>
        /// Boolean pass-through; the wrapper does not link it to CursorFileName, so setting either
        /// leaves the other as the control holds it.
        /// </summary>
        [DispId(10)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool ShowCustomCursor
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("ShowCustomCursor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                else
                    return ocx.ShowCustomCursor;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("ShowCustomCursor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                else
                    ocx.ShowCustomCursor = value;
            }
        }

        /// <summary>
        /// Short value forwarded without clamping, so any number in the short range, including
        /// negatives, reaches the control.
        /// </summary>
        [DispId(11)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short JPEGQuality
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("JPEGQuality", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                else
                    return ocx.JPEGQuality;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("JPEGQuality", AxHost.ActiveXInvokeKind.PropertySet);
                }
                else
                    ocx.JPEGQuality = value;
            }
        }

        /// <summary>
        /// String forwarded to the control; the wrapper holds no copy, so the only stored value is
        /// the one inside the control.
        /// </summary>
        [DispId(12)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string LicenseKey
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("LicenseKey", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                else
                    return ocx.LicenseKey;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("LicenseKey", AxHost.ActiveXInvokeKind.PropertySet);
                }
                else
                    ocx.LicenseKey = value;
            }
        }

        /// <summary>
        /// Enum type from the control's type library. A C# enum variable can hold any value of its
        /// underlying type through a cast, and nothing here checks that the value is a defined
        /// member, so undefined numbers reach the control unchanged.
        /// </summary>
        [DispId(13)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual SCRIBBLELib.TIF_COMPRESSION TIFCompression
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("TIFCompression", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                else
                    return ocx.TIFCompression;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("TIFCompression", AxHost.ActiveXInvokeKind.PropertySet);
                }
                else
                    ocx.TIFCompression = value;
            }
        }

        /// <summary>
        /// String pass-through; nothing here checks that it is non-empty or limits its length.
        /// </summary>
        [DispId(14)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string PDFCreator
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("PDFCreator", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                else
                    return ocx.PDFCreator;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("PDFCreator", AxHost.ActiveXInvokeKind.PropertySet);
                }
                else
                    ocx.PDFCreator = value;
            }
        }

        /// <summary>
        /// Same string pass-through as PDFCreator, independent of it: setting one does not touch
        /// the other in the wrapper.
        /// </summary>
        [DispId(15)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string PDFAuthor
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("PDFAuthor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                else
                    return ocx.PDFAuthor;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("PDFAuthor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                else
                    ocx.PDFAuthor = value;
            }
        }

        /// <summary>
        /// String pass-through with the same null-ocx guard; the wrapper does not combine it with
        /// the other PDF text properties.
        /// </summary>
        [DispId(16)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string PDFProducer
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("PDFProducer", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                else
                    return ocx.PDFProducer;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("PDFProducer", AxHost.ActiveXInvokeKind.PropertySet);
                }
                else
                    ocx.PDFProducer = value;
            }
        }

        /// <summary>
        /// String pass-through; the value sits only in the control, so it is lost if the control is
        /// recreated.
        /// </summary>
        [DispId(17)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string PDFTitle
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("PDFTitle", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                else
                    return ocx.PDFTitle;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("PDFTitle", AxHost.ActiveXInvokeKind.PropertySet);
                }
                else
                    ocx.PDFTitle = value;
            }
        }

        /// <summary>
        /// String pass-through with no validation in the wrapper.
        /// </summary>
        [DispId(18)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string PDFSubject
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("PDFSubject", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                else
                    return ocx.PDFSubject;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("PDFSubject", AxHost.ActiveXInvokeKind.PropertySet);
                }
                else
                    ocx.PDFSubject = value;
            }
        }

        /// <summary>
        /// Single string forwarded as given; no splitting or joining of separate keywords happens
        /// here.
        /// </summary>
        [DispId(19)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string PDFKeyword
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("PDFKeyword", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                else
                    return ocx.PDFKeyword;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("PDFKeyword", AxHost.ActiveXInvokeKind.PropertySet);
                }
                else
                    ocx.PDFKeyword = value;
            }
        }

        /// <summary>
        /// Boolean pass-through; the wrapper does not require TextFontName or TextColor to be set
        /// first.
        /// </summary>
        [DispId(20)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool ShowText
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("ShowText", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                else
                    return ocx.ShowText;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("ShowText", AxHost.ActiveXInvokeKind.PropertySet);
                }
                else
                    ocx.ShowText = value;
            }
        }

        /// <summary>
        /// ComAliasName marks the COM-side type as a 32-bit unsigned OLE color while .NET callers
        /// see Color. For example, Color.FromArgb(255, 0, 0) is written as 0x000000FF because an
        /// OLE color keeps red in the low byte, and the Color's alpha is not carried across, so
        /// reading back yields an opaque red.
        /// </summary>
        [DispId(21)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [ComAliasName("System.UInt32")]
        public virtual Color TextColor
        {
            // GetColorFromOleColor turns the control's packed value into a Color on each read, so
            // the result can be a known or system color rather than the exact Color instance that
            // was written.
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("TextColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                else
                    return GetColorFromOleColor(ocx.TextColor);
            }
            // GetOleColorFromColor packs the Color before the write; a semi-transparent Color
            // loses its alpha here, since only red, green and blue fit the packed form.
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("TextColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                else
                    ocx.TextColor = GetOleColorFromColor(value);
            }
        }

        /// <summary>
        /// String forwarded unchanged; whether a font with this name is installed is not checked by
        /// the wrapper.
        /// </summary>
        [DispId(22)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string TextFontName
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("TextFontName", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                else
                    return ocx.TextFontName;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("TextFontName", AxHost.ActiveXInvokeKind.PropertySet);
                }
                else
                    ocx.TextFontName = value;
            }
        }

        /// <summary>
        /// Short size with no lower bound applied, so zero or negative values pass through to the
        /// control.
        /// </summary>
        [DispId(23)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short TextFontSize
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("TextFontSize", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                else
                    return ocx.TextFontSize;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("TextFontSize", AxHost.ActiveXInvokeKind.PropertySet);
                }
                else
                    ocx.TextFontSize = value;
            }
        }

        /// <summary>
        /// Raw short forwarded as given; it is not mapped to or from System.Drawing.FontStyle, so
        /// the numbering is the control's own.
        /// </summary>
        [DispId(24)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short TextFontStyle
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("TextFontStyle", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                else
                    return ocx.TextFontStyle;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("TextFontStyle", AxHost.ActiveXInvokeKind.PropertySet);
                }
                else
                    ocx.TextFontStyle = value;
            }
        }

        /// <summary>
        /// Separate short setting from TextFontStyle; the wrapper does not relate the two values.
        /// </summary>
        [DispId(25)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short TextStyle
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("TextStyle", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                else
                    return ocx.TextStyle;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("TextStyle", AxHost.ActiveXInvokeKind.PropertySet);
                }
                else
                    ocx.TextStyle = value;
            }
        }

        /// <summary>
        /// Boolean pass-through with the standard null-ocx guard.
        /// </summary>
        [DispId(26)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool IsUseExif
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("IsUseExif", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                else
                    return ocx.IsUseExif;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("IsUseExif", AxHost.ActiveXInvokeKind.PropertySet);
                }
                else
                    ocx.IsUseExif = value;
            }
        }

        /// <summary>
        /// Short count forwarded without a lower bound, so zero or negative counts reach the
        /// control unchanged.
        /// </summary>
        [DispId(27)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short PrintColCount
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("PrintColCount", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                else
                    return ocx.PrintColCount;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("PrintColCount", AxHost.ActiveXInvokeKind.PropertySet);
                }
                else
                    ocx.PrintColCount = value;
            }
        }

        /// <summary>
        /// Nothing here checks that PrintStartPage is not greater than PrintEndPage; each is
        /// forwarded on its own and the control decides how to handle an inverted range.
        /// </summary>
        [DispId(28)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short PrintEndPage
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("PrintEndPage", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                else
                    return ocx.PrintEndPage;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("PrintEndPage", AxHost.ActiveXInvokeKind.PropertySet);
                }
                else
                    ocx.PrintEndPage = value;
            }
        }

        /// <summary>
        /// Raw short forwarded as given; no alignment enum is applied, so the meaning of each
        /// number comes from the control.
        /// </summary>
        [DispId(29)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short PrintHorzAlign
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("PrintHorzAlign", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                else
                    return ocx.PrintHorzAlign;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("PrintHorzAlign", AxHost.ActiveXInvokeKind.PropertySet);
                }
                else
                    ocx.PrintHorzAlign = value;
            }
        }

        /// <summary>
        /// Short value forwarded unchanged; it is not linked to PrintMarginY, and units are
        /// whatever the control uses.
        /// </summary>
        [DispId(30)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short PrintMarginX
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("PrintMarginX", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                else
                    return ocx.PrintMarginX;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("PrintMarginX", AxHost.ActiveXInvokeKind.PropertySet);
                }
                else
                    ocx.PrintMarginX = value;
            }
        }

        /// <summary>
        /// Same pass-through as PrintMarginX, set independently of it.
        /// </summary>
        [DispId(31)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short PrintMarginY
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("PrintMarginY", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                else
                    return ocx.PrintMarginY;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("PrintMarginY", AxHost.ActiveXInvokeKind.PropertySet);
                }
                else
                    ocx.PrintMarginY = value;
            }
        }

        /// <summary>
        /// Boolean pass-through; no wrapper-side dependency on the other print settings.
        /// </summary>
        [DispId(32)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool PrintOutline
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("PrintOutline", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                else
                    return ocx.PrintOutline;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("PrintOutline", AxHost.ActiveXInvokeKind.PropertySet);
                }
                else
                    ocx.PrintOutline = value;
            }
        }

        /// <summary>
        /// Short count forwarded with no check against zero, negatives or PrintColCount.
        /// </summary>
        [DispId(33)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short PrintRowCount
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("PrintRowCount", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                else
                    return ocx.PrintRowCount;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("PrintRowCount", AxHost.ActiveXInvokeKind.PropertySet);
                }
                else
                    ocx.PrintRowCount = value;
            }
        }

        /// <summary>
        /// Short value forwarded unchanged; set independently of PrintSpaceY.
        /// </summary>
        [DispId(34)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short PrintSpaceX
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("PrintSpaceX", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                else
                    return ocx.PrintSpaceX;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("PrintSpaceX", AxHost.ActiveXInvokeKind.PropertySet);
                }
                else
                    ocx.PrintSpaceX = value;
            }
        }

        /// <summary>
        /// Same pass-through as PrintSpaceX.
        /// </summary>
        [DispId(35)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short PrintSpaceY
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("PrintSpaceY", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                else
                    return ocx.PrintSpaceY;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("PrintSpaceY", AxHost.ActiveXInvokeKind.PropertySet);
                }
                else
                    ocx.PrintSpaceY = value;
            }
        }

        /// <summary>
        /// Short page number forwarded as is; see PrintEndPage for the absence of a range check
        /// between the two.
        /// </summary>
        [DispId(36)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short PrintStartPage
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("PrintStartPage", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                else
                    return ocx.PrintStartPage;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("PrintStartPage", AxHost.ActiveXInvokeKind.PropertySet);
                }
                else
                    ocx.PrintStartPage = value;
            }
        }

        /// <summary>
        /// Boolean pass-through with the standard guard.
        /// </summary>
        [DispId(37)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool PrintStretch
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("PrintStretch", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                else
                    return ocx.PrintStretch;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("PrintStretch", AxHost.ActiveXInvokeKind.PropertySet);
                }
                else
                    ocx.PrintStretch = value;
            }
        }

        /// <summary>
        /// Raw short forwarded without mapping, like PrintHorzAlign.
        /// </summary>
        [DispId(38)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short PrintVertAlign
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("PrintVertAlign", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                else
                    return ocx.PrintVertAlign;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("PrintVertAlign", AxHost.ActiveXInvokeKind.PropertySet);
                }
                else
                    ocx.PrintVertAlign = value;
            }
        }

        /// <summary>
        /// Boolean pass-through; the wrapper issues no redraw of its own when this changes.
        /// </summary>
        [DispId(39)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool ShowImage
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("ShowImage", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                else
                    return ocx.ShowImage;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("ShowImage", AxHost.ActiveXInvokeKind.PropertySet);
                }
                else
                    ocx.ShowImage = value;
            }
        }

        /// <summary>
        /// Short forwarded without clamping, so values outside whatever range the control expects
        /// are not caught here.
        /// </summary>
        [DispId(40)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short TextAlphaValue
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("TextAlphaValue", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                else
                    return ocx.TextAlphaValue;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("TextAlphaValue", AxHost.ActiveXInvokeKind.PropertySet);
                }
                else
                    ocx.TextAlphaValue = value;
            }
        }

        /// <summary>
        /// Enum from the control's type library, forwarded unchanged; as with TIFCompression, an
        /// undefined value cast to this enum is not rejected.
        /// </summary>
        [DispId(41)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual SCRIBBLELib.MOUSE_TRACKMODE MouseTrackMode
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("MouseTrackMode", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                else
                    return ocx.MouseTrackMode;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("MouseTrackMode", AxHost.ActiveXInvokeKind.PropertySet);
                }
                else
                    ocx.MouseTrackMode = value;
            }
        }

        /// <summary>
        /// Path string forwarded as given, independent of CursorFileName; the wrapper does not
        /// check that the file exists.
        /// </summary>
        [DispId(42)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string GrabScrollCursorFileName
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("GrabScrollCursorFileName", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                else
                    return ocx.GrabScrollCursorFileName;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("GrabScrollCursorFileName", AxHost.ActiveXInvokeKind.PropertySet);
                }
                else
                    ocx.GrabScrollCursorFileName = value;
            }
        }

        /// <summary>
        /// Short value forwarded unchanged; Xdpi and Ydpi are separate properties and nothing here
        /// keeps them equal.
        /// </summary>
        [DispId(43)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short Xdpi
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("Xdpi", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                else
                    return ocx.Xdpi;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("Xdpi", AxHost.ActiveXInvokeKind.PropertySet);
                }
                else
                    ocx.Xdpi = value;
            }
        }

        /// <summary>
        /// Same pass-through as Xdpi.
        /// </summary>
        [DispId(44)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short Ydpi
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("Ydpi", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                else
                    return ocx.Ydpi;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("Ydpi", AxHost.ActiveXInvokeKind.PropertySet);
                }
                else
                    ocx.Ydpi = value;
            }
        }

        /// <summary>
        /// Raw short forwarded without mapping.
        /// </summary>
        [DispId(45)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short PrintSetQuality
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("PrintSetQuality", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                else
                    return ocx.PrintSetQuality;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("PrintSetQuality", AxHost.ActiveXInvokeKind.PropertySet);
                }
                else
                    ocx.PrintSetQuality = value;
            }
        }

        /// <summary>
        /// Raw short forwarded without mapping; unrelated to the Color-typed properties, so no OLE
        /// color conversion applies.
        /// </summary>
        [DispId(46)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short PrintSetColor
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("PrintSetColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                else
                    return ocx.PrintSetColor;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("PrintSetColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                else
                    ocx.PrintSetColor = value;
            }
        }

        /// <summary>
        /// Raw short forwarded without mapping.
        /// </summary>
        [DispId(47)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short PrintSetOrientation
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("PrintSetOrientation", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                else
                    return ocx.PrintSetOrientation;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("PrintSetOrientation", AxHost.ActiveXInvokeKind.PropertySet);
                }
                else
                    ocx.PrintSetOrientation = value;
            }
        }

        /// <summary>
        /// Raw short forwarded without mapping or validation.
        /// </summary>
        [DispId(48)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short PrintSetPaperSize
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("PrintSetPaperSize", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                else
                    return ocx.PrintSetPaperSize;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("PrintSetPaperSize", AxHost.ActiveXInvokeKind.PropertySet);
                }
                else
                    ocx.PrintSetPaperSize = value;
            }
        }

        /// <summary>
        /// Declared int, wider than most print settings, so values up to 2147483647 can be written;
        /// no check against zero or negatives.
        /// </summary>
        [DispId(49)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual int PrintSetCustomPaperWidth
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("PrintSetCustomPaperWidth", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                else
                    return ocx.PrintSetCustomPaperWidth;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("PrintSetCustomPaperWidth", AxHost.ActiveXInvokeKind.PropertySet);
                }
                else
                    ocx.PrintSetCustomPaperWidth = value;
            }
        }

        /// <summary>
        /// Int like PrintSetCustomPaperWidth and forwarded the same way, independently of it.
        /// </summary>
        [DispId(50)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual int PrintSetCustomPaperHeight
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("PrintSetCustomPaperHeight", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                else
                    return ocx.PrintSetCustomPaperHeight;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("PrintSetCustomPaperHeight", AxHost.ActiveXInvokeKind.PropertySet);
                }
                else
                    ocx.PrintSetCustomPaperHeight = value;
            }
        }

        /// <summary>
        /// Int count forwarded as is; zero and negative values are not rejected in the wrapper.
        /// </summary>
        [DispId(51)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual int PrintSetCopies
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("PrintSetCopies", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                else
                    return ocx.PrintSetCopies;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("PrintSetCopies", AxHost.ActiveXInvokeKind.PropertySet);
                }
                else
                    ocx.PrintSetCopies = value;
            }
        }

        /// <summary>
        /// Raw short forwarded without mapping.
        /// </summary>
        [DispId(52)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short PrintSetPaperSource
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("PrintSetPaperSource", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                else
                    return ocx.PrintSetPaperSource;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("PrintSetPaperSource", AxHost.ActiveXInvokeKind.PropertySet);
                }
                else
                    ocx.PrintSetPaperSource = value;
            }
        }

        /// <summary>
        /// Raw short forwarded without mapping.
        /// </summary>
        [DispId(53)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short PrintSetDuplex
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("PrintSetDuplex", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                else
                    return ocx.PrintSetDuplex;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("PrintSetDuplex", AxHost.ActiveXInvokeKind.PropertySet);
                }
                else
                    ocx.PrintSetDuplex = value;
            }
        }

        /// <summary>
        /// String forwarded unchanged; the wrapper does not substitute FileName when it is empty.
        /// </summary>
        [DispId(54)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string PrintSetDocumentName
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("PrintSetDocumentName", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                else
                    return ocx.PrintSetDocumentName;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("PrintSetDocumentName", AxHost.ActiveXInvokeKind.PropertySet);
                }
                else
                    ocx.PrintSetDocumentName = value;
            }
        }

        /// <summary>
        /// Double forwarded as is, so fractional scales pass through; zero or negative values are
        /// not rejected here.
        /// </summary>
        [DispId(55)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual double PrintSetScale
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("PrintSetScale", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                else
                    return ocx.PrintSetScale;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("PrintSetScale", AxHost.ActiveXInvokeKind.PropertySet);
                }
                else
                    ocx.PrintSetScale = value;
            }
        }

        /// <summary>
        /// Short value forwarded without clamping.
        /// </summary>
        [DispId(56)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short GIFMaxColor
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("GIFMaxColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                else
                    return ocx.GIFMaxColor;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("GIFMaxColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                else
                    ocx.GIFMaxColor = value;
            }
        }

        /// <summary>
        /// Raw short forwarded without mapping.
        /// </summary>
        [DispId(57)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short GIFQuantizer
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("GIFQuantizer", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                else
                    return ocx.GIFQuantizer;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("GIFQuantizer", AxHost.ActiveXInvokeKind.PropertySet);
                }
                else
                    ocx.GIFQuantizer = value;
            }
        }

        /// <summary>
        /// Boolean pass-through with the standard guard.
        /// </summary>
        [DispId(58)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool GIFErrorDiffusion
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("GIFErrorDiffusion", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                else
                    return ocx.GIFErrorDiffusion;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("GIFErrorDiffusion", AxHost.ActiveXInvokeKind.PropertySet);
                }
                else
                    ocx.GIFErrorDiffusion = value;
            }
        }

        /// <summary>
        /// Converted between Color and the packed OLE form the same way as TextColor, so alpha is
        /// not stored and reads return an opaque Color.
        /// </summary>
        [DispId(59)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [ComAliasName("System.UInt32")]
        public virtual Color GIFTranColor
        {
            // Read path uses GetColorFromOleColor, matching TextColor.
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("GIFTranColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                else
                    return GetColorFromOleColor(ocx.GIFTranColor);
            }
            // Write path uses GetOleColorFromColor, matching TextColor.
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("GIFTranColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                else
                    ocx.GIFTranColor = GetOleColorFromColor(value);
            }
        }

        /// <summary>
        /// String forwarded unchanged; no character-set validation happens in the wrapper.
        /// </summary>
        [DispId(60)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string OCRCharFilter
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("OCRCharFilter", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                else
                    return ocx.OCRCharFilter;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("OCRCharFilter", AxHost.ActiveXInvokeKind.PropertySet);
                }
                else
                    ocx.OCRCharFilter = value;
            }
        }

        /// <summary>
        /// Raw short forwarded without mapping.
        /// </summary>
        [DispId(61)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short OCRRecognizeMode
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("OCRRecognizeMode", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                else
                    return ocx.OCRRecognizeMode;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("OCRRecognizeMode", AxHost.ActiveXInvokeKind.PropertySet);
                }
                else
                    ocx.OCRRecognizeMode = value;
            }
        }

        /// <summary>
        /// Plain string both ways; no DateTime parsing or formatting happens in the wrapper, so the
        /// text format is whatever the control produces or accepts.
        /// </summary>
        [DispId(62)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string PDFCreatedDate
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("PDFCreatedDate", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                else
                    return ocx.PDFCreatedDate;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("PDFCreatedDate", AxHost.ActiveXInvokeKind.PropertySet);
                }
                else
                    ocx.PDFCreatedDate = value;
            }
        }

        /// <summary>
        /// Boolean pass-through; the wrapper does not require either password property to be set
        /// first.
        /// </summary>
        [DispId(63)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool PDFIsEncrypted
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("PDFIsEncrypted", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                else
                    return ocx.PDFIsEncrypted;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("PDFIsEncrypted", AxHost.ActiveXInvokeKind.PropertySet);
                }
                else
                    ocx.PDFIsEncrypted = value;
            }
        }

        /// <summary>
        /// String like PDFCreatedDate, with no date parsing in the wrapper.
        /// </summary>
        [DispId(64)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string PDFModifiedDate
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("PDFModifiedDate", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                else
                    return ocx.PDFModifiedDate;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("PDFModifiedDate", AxHost.ActiveXInvokeKind.PropertySet);
                }
                else
                    ocx.PDFModifiedDate = value;
            }
        }

        /// <summary>
        /// Double forwarded as is, so a value such as 1.4 is passed with ordinary floating-point
        /// precision and no rounding in the wrapper.
        /// </summary>
        [DispId(65)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual double PDFVersion
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("PDFVersion", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                else
                    return ocx.PDFVersion;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("PDFVersion", AxHost.ActiveXInvokeKind.PropertySet);
                }
                else
                    ocx.PDFVersion = value;
            }
        }

        /// <summary>
        /// Plain string forwarded to the control; the wrapper stores no copy.
        /// </summary>
        [DispId(66)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string PDFOwnerPassword
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("PDFOwnerPassword", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                else
                    return ocx.PDFOwnerPassword;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("PDFOwnerPassword", AxHost.ActiveXInvokeKind.PropertySet);
                }
                else
                    ocx.PDFOwnerPassword = value;
            }
        }

        /// <summary>
        /// Plain string forwarded to the control, set independently of PDFOwnerPassword.
        /// </summary>
        [DispId(67)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string PDFUserPassword
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("PDFUserPassword", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                else
                    return ocx.PDFUserPassword;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("PDFUserPassword", AxHost.ActiveXInvokeKind.PropertySet);
                }
                else
                    ocx.PDFUserPassword = value;
            }
        }

        /// <summary>
        /// Short forwarded unchanged; it is not tied to PDFRenderDPIY or to Xdpi.
        /// </summary>
        [DispId(68)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short PDFRenderDPIX
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("PDFRenderDPIX", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                else
                    return ocx.PDFRenderDPIX;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("PDFRenderDPIX", AxHost.ActiveXInvokeKind.PropertySet);
                }
                else
                    ocx.PDFRenderDPIX = value;
            }
        }

        /// <summary>
        /// Same pass-through as PDFRenderDPIX.
        /// </summary>
        [DispId(69)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short PDFRenderDPIY
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("PDFRenderDPIY", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                else
                    return ocx.PDFRenderDPIY;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("PDFRenderDPIY", AxHost.ActiveXInvokeKind.PropertySet);
                }
                else
                    ocx.PDFRenderDPIY = value;
            }
        }

        /// <summary>
        /// Boolean forwarded to the control; the wrapper itself does not touch Control.AllowDrop.
        /// </summary>
        [DispId(70)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool EnableDropFile
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("EnableDropFile", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                else
                    return ocx.EnableDropFile;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("EnableDropFile", AxHost.ActiveXInvokeKind.PropertySet);
                }
                else
                    ocx.EnableDropFile = value;
            }
        }

        /// <summary>
        /// Short forwarded without clamping; separate from JPEGQuality, and the wrapper does not
        /// copy one into the other.
        /// </summary>
        [DispId(71)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short PDFJPEGQuality
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("PDFJPEGQuality", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                else
                    return ocx.PDFJPEGQuality;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("PDFJPEGQuality", AxHost.ActiveXInvokeKind.PropertySet);
                }
                else
                    ocx.PDFJPEGQuality = value;
            }
        }

        /// <summary>
        /// Boolean pass-through; it does not change PDFJPEGQuality in the wrapper.
        /// </summary>
        [DispId(72)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool PDFUseJPEGCompression
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("PDFUseJPEGCompression", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                else
                    return ocx.PDFUseJPEGCompression;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("PDFUseJPEGCompression", AxHost.ActiveXInvokeKind.PropertySet);
                }
                else
                    ocx.PDFUseJPEGCompression = value;
            }
        }

        /// <summary>
        /// Boolean pass-through; the wrapper performs no refresh of its own.
        /// </summary>
        [DispId(73)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool RefreshAfterLoadImage
        {
            get
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("RefreshAfterLoadImage", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                else
                    return ocx.RefreshAfterLoadImage;
            }
            set
            {
                if (ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("RefreshAfterLoadImage", AxHost.ActiveXInvokeKind.PropertySet);
                }
                else
                    ocx.RefreshAfterLoadImage = value;
            }
        }

        /// <summary>
        /// Control already declares Click, so the Event suffix keeps this control-sourced event
        /// apart from the inherited Windows Forms one; MouseMoveEvent, MouseDownEvent,
        /// MouseUpEvent, KeyDownEvent, KeyUpEvent and KeyPressEvent below are named that way for
        /// the same reason. Handlers run when RaiseOnClickEvent is called.
        /// </summary>
        public event EventHandler ClickEvent;
        /// <summary>
        /// No suffix is needed because the inherited Control event is named DoubleClick, not
        /// DblClick.
        /// </summary>
        public event EventHandler DblClick;
        /// <summary>
        /// Argument type comes from the control's type library; handlers receive the event object
        /// exactly as RaiseOnMouseMoveEvent was given it.
        /// </summary>
        public event _DImageViewerEvents_MouseMoveEventHandler MouseMoveEvent;
        public event _DImageViewerEvents_MouseDownEventHandler MouseDownEvent;
        public event _DImageViewerEvents_MouseUpEventHandler MouseUpEvent;
        /// <summary>
        /// Distinct from the inherited KeyDown; subscribing to one does not subscribe to the other.
        /// </summary>
        public event _DImageViewerEvents_KeyDownEventHandler KeyDownEvent;
        public event _DImageViewerEvents_KeyUpEventHandler KeyUpEvent;
        public event _DImageViewerEvents_KeyPressEventHandler KeyPressEvent;
        /// <summary>
        /// The class's DefaultEvent, so this is the event the designer wires when the control is
        /// double-clicked.
        /// </summary>
        public event _DImageViewerEvents_SelectionRectDrawnEventHandler SelectionRectDrawn;
        /// <summary>
        /// Raised only through RaiseOnOCRRecognized; the wrapper adds nothing to the arguments.
        /// </summary>
        public event _DImageViewerEvents_OCRRecognizedEventHandler OCRRecognized;
        /// <summary>
        /// Raised only through RaiseOnDICOMPlaying with arguments passed through unchanged.
        /// </summary>
        public event _DImageViewerEvents_DICOMPlayingEventHandler DICOMPlaying;
        /// <summary>
        /// Raised only through RaiseOnOCRPDFA with arguments passed through unchanged.
        /// </summary>
        public event _DImageViewerEvents_OCRPDFAEventHandler OCRPDFA;

        /// <summary>
        /// Both paths go to the control unchanged and its bool comes back as is. A COM error from
        /// the call reaches the caller as an exception rather than as false; the wrapper catches
        /// nothing.
        /// </summary>
        public virtual bool DocxPDF2Docx(string strSourceImage, string strOutputDocx)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("DocxPDF2Docx", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return ocx.DocxPDF2Docx(strSourceImage, strOutputDocx);
            }
        }

        /// <summary>
        /// Same shape as DocxPDF2Docx: two strings in, the control's bool out, no path checks in
        /// the wrapper.
        /// </summary>
        public virtual bool DocxTIFF2Docx(string strSourceImage, string strOutputDocx)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("DocxTIFF2Docx", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return ocx.DocxTIFF2Docx(strSourceImage, strOutputDocx);
            }
        }

        /// <summary>
        /// Short index forwarded without range check, so any value in the short range reaches the
        /// control.
        /// </summary>
        public virtual void BarCodeWriterSetStandard(short iIndex)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("BarCodeWriterSetStandard", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.BarCodeWriterSetStandard(iIndex);
            }
        }

        /// <summary>
        /// String forwarded unchanged; the wrapper does not check its characters against the
        /// standard set by BarCodeWriterSetStandard.
        /// </summary>
        public virtual void BarCodeWriterSetValue(string strValue)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("BarCodeWriterSetValue", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.BarCodeWriterSetValue(strValue);
            }
        }

        /// <summary>
        /// Boolean forwarded; nothing is returned, so any effect is visible only through later
        /// control calls.
        /// </summary>
        public virtual void BarCodeWriterShowCheckDigit(bool bShow)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("BarCodeWriterShowCheckDigit", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.BarCodeWriterShowCheckDigit(bShow);
            }
        }

        /// <summary>
        /// Boolean forwarded with no return value.
        /// </summary>
        public virtual void BarCodeWriterShowText(bool bShow)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("BarCodeWriterShowText", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.BarCodeWriterShowText(bShow);
            }
        }

        /// <summary>
        /// Int interval forwarded unchanged; zero or negative values are not rejected here. The
        /// bool result comes from the control.
        /// </summary>
        public virtual bool DICOMDisplayAllFrame(int iElapse)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("DICOMDisplayAllFrame", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return ocx.DICOMDisplayAllFrame(iElapse);
            }
        }

        /// <summary>
        /// Short start index plus int interval; no check that the start index is below
        /// DICOMGetTotalPage.
        /// </summary>
        public virtual bool DICOMDisplayAllFrameStartFrom(short iStartFrameIndex, int iElapse)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("DICOMDisplayAllFrameStartFrom", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return ocx.DICOMDisplayAllFrameStartFrom(iStartFrameIndex, iElapse);
            }
        }

        /// <summary>
        /// Short frame index forwarded without range check.
        /// </summary>
        public virtual bool DICOMDisplayFrame(short iFrameIndex)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("DICOMDisplayFrame", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return ocx.DICOMDisplayFrame(iFrameIndex);
            }
        }

        /// <summary>
        /// Returns the control's count as an int with no caching, so each call asks the control
        /// again.
        /// </summary>
        public virtual int DICOMGetTagsCount()
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("DICOMGetTagsCount", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return ocx.DICOMGetTagsCount();
            }
        }

        /// <summary>
        /// Index forwarded without checking it against DICOMGetTagsCount, so the control alone
        /// decides what an out-of-range index yields.
        /// </summary>
        public virtual string DICOMGetTagsName(int iIndex)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("DICOMGetTagsName", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return ocx.DICOMGetTagsName(iIndex);
            }
        }

        /// <summary>
        /// Int index forwarded without range check.
        /// </summary>
        public virtual int DICOMGetTagsSubItemCount(int iIndex)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("DICOMGetTagsSubItemCount", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return ocx.DICOMGetTagsSubItemCount(iIndex);
            }
        }

        /// <summary>
        /// Two int indexes forwarded as given; neither is checked against the counts reported by
        /// the control.
        /// </summary>
        public virtual string DICOMGetTagsSubItemName(int iIndex, int iSubItemIndex)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("DICOMGetTagsSubItemName", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return ocx.DICOMGetTagsSubItemName(iIndex, iSubItemIndex);
            }
        }

        /// <summary>
        /// Same two-index shape as DICOMGetTagsSubItemName, with no bounds check.
        /// </summary>
        public virtual string DICOMGetTagsSubItemValue(int iIndex, int iSubItemIndex)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("DICOMGetTagsSubItemValue", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return ocx.DICOMGetTagsSubItemValue(iIndex, iSubItemIndex);
            }
        }

        /// <summary>
        /// Short result passed back unchanged, so counts above 32767 cannot be expressed.
        /// </summary>
        public virtual short DICOMGetTotalPage()
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("DICOMGetTotalPage", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return ocx.DICOMGetTotalPage();
            }
        }

        /// <summary>
        /// String path forwarded unchanged; the bool comes from the control.
        /// </summary>
        public virtual bool DICOMLoadImage(string strFileName)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("DICOMLoadImage", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return ocx.DICOMLoadImage(strFileName);
            }
        }

        /// <summary>
        /// Color is a raw uint here, not a Color, so it goes to the control unconverted; unlike
        /// TextColor, no OLE packing is done, and the caller supplies whatever packed value the
        /// control expects.
        /// </summary>
        public virtual bool PDFFindTextDrawRect(string strText, bool bFindBackward, bool bCaseSensitive, short iPenWidth, short iDashStyle, uint clrColor, short iAlpha)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("PDFFindTextDrawRect", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return ocx.PDFFindTextDrawRect(strText, bFindBackward, bCaseSensitive, iPenWidth, iDashStyle, clrColor, iAlpha);
            }
        }

        /// <summary>
        /// Same raw uint color handling as PDFFindTextDrawRect, without the pen-width and
        /// dash-style parameters.
        /// </summary>
        public virtual bool PDFFindTextFillRect(string strText, bool bFindBackward, bool bCaseSensitive, uint clrColor, short iAlpha)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("PDFFindTextFillRect", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return ocx.PDFFindTextFillRect(strText, bFindBackward, bCaseSensitive, clrColor, iAlpha);
            }
        }

        /// <summary>
        /// Takes no arguments and returns nothing; the call is forwarded with only the null-ocx
        /// guard.
        /// </summary>
        public virtual void OCR2SearchablePDFStop()
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("OCR2SearchablePDFStop", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.OCR2SearchablePDFStop();
            }
        }

        /// <summary>
        /// Short count passed back unchanged.
        /// </summary>
        public virtual short PSDGetLayerCount()
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("PSDGetLayerCount", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return ocx.PSDGetLayerCount();
            }
        }

        /// <summary>
        /// Short index forwarded without checking it against PSDGetLayerCount; the bool comes from
        /// the control.
        /// </summary>
        public virtual bool PSDShowLayerImage(short iIndex)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("PSDShowLayerImage", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return ocx.PSDShowLayerImage(iIndex);
            }
        }

        /// <summary>
        /// Short index in, short result out, both unchanged.
        /// </summary>
        public virtual short PSDGetLayerHeight(short iIndex)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("PSDGetLayerHeight", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return ocx.PSDGetLayerHeight(iIndex);
            }
        }

        /// <summary>
        /// Short index in, short result out, so results beyond the short range cannot be expressed.
        /// </summary>
        public virtual short PSDGetLayerLeft(short iIndex)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("PSDGetLayerLeft", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return ocx.PSDGetLayerLeft(iIndex);
            }
        }

        /// <summary>
        /// Short index forwarded; a null string from the control is returned unchanged.
        /// </summary>
        public virtual string PSDGetLayerName(short iIndex)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("PSDGetLayerName", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return ocx.PSDGetLayerName(iIndex);
            }
        }

        /// <summary>
        /// Short index in, short result out, with no scaling applied in the wrapper.
        /// </summary>
        public virtual short PSDGetLayerOpacity(short iIndex)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("PSDGetLayerOpacity", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return ocx.PSDGetLayerOpacity(iIndex);
            }
        }

        /// <summary>
        /// Same shape as PSDGetLayerLeft.
        /// </summary>
        public virtual short PSDGetLayerTop(short iIndex)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("PSDGetLayerTop", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return ocx.PSDGetLayerTop(iIndex);
            }
        }

        /// <summary>
        /// Same shape as PSDGetLayerHeight.
        /// </summary>
        public virtual short PSDGetLayerWidth(short iIndex)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("PSDGetLayerWidth", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return ocx.PSDGetLayerWidth(iIndex);
            }
        }

        /// <summary>
        /// All fifteen arguments pass straight through. The six color parts are shorts, so values
        /// outside 0 to 255 are not rejected here; clamping, if any, is left to the control.
        /// </summary>
        public virtual bool DocxAddChar(short iPageNo, string strChar, int iCol, int iRow, string strFontName, short iFontSize, short iBgColorR, short iBgColorG, short iBgColorB, short iFgColorR, short iFgColorG, short iFgColorB, bool bBold, bool bItalic, bool bUnderline)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("DocxAddChar", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return ocx.DocxAddChar(iPageNo, strChar, iCol, iRow, strFontName, iFontSize, iBgColorR, iBgColorG, iBgColorB, iFgColorR, iFgColorG, iFgColorB, bBold, bItalic, bUnderline);
            }
        }

        /// <summary>
        /// String path forwarded unchanged; the bool comes from the control.
        /// </summary>
        public virtual bool DocxAddImage(string strImageFile)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("DocxAddImage", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return ocx.DocxAddImage(strImageFile);
            }
        }

        /// <summary>
        /// String path forwarded; the wrapper does not check that the folder exists.
        /// </summary>
        public virtual bool DocxCreateFile(string strDocxFile)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("DocxCreateFile", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return ocx.DocxCreateFile(strDocxFile);
            }
        }

        /// <summary>
        /// Takes no arguments; the call is forwarded with only the null-ocx guard.
        /// </summary>
        public virtual void ClearDrawTexturedLine()
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ClearDrawTexturedLine", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.ClearDrawTexturedLine();
            }
        }

        /// <summary>
        /// Angles are doubles, so fractional degrees pass through; the color is a raw uint with no
        /// Color conversion, and width or height of zero or below is not rejected here.
        /// </summary>
        public virtual void DrawArc(int iLeft, int iTop, int iWidth, int iHeight, short iPenWidth, short iDashStyle, double iStartAngle, double iSweepAngle, uint clrColor, short iAlpha, bool bAntiAlias)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("DrawArc", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.DrawArc(iLeft, iTop, iWidth, iHeight, iPenWidth, iDashStyle, iStartAngle, iSweepAngle, clrColor, iAlpha, bAntiAlias);
            }
        }

        /// <summary>
        /// Eight int coordinates form four points, passed in argument order; the color is a raw
        /// uint.
        /// </summary>
        public virtual void DrawBezier(int iLeft1, int iTop1, int iLeft2, int iTop2, int iLeft3, int iTop3, int iLeft4, int iTop4, short iPenWidth, short iDashStyle, uint clrColor, short iAlpha, bool bAntiAlias)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("DrawBezier", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.DrawBezier(iLeft1, iTop1, iLeft2, iTop2, iLeft3, iTop3, iLeft4, iTop4, iPenWidth, iDashStyle, clrColor, iAlpha, bAntiAlias);
            }
        }

        /// <summary>
        /// Same parameter pattern as DrawRectangle, but positioned by iX and iY rather than iLeft
        /// and iTop.
        /// </summary>
        public virtual void DrawEllipse(int iX, int iY, int iWidth, int iHeight, short iPenWidth, short iDashStyle, uint clrColor, short iAlpha, bool bAntiAlias)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("DrawEllipse", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.DrawEllipse(iX, iY, iWidth, iHeight, iPenWidth, iDashStyle, clrColor, iAlpha, bAntiAlias);
            }
        }

        /// <summary>
        /// Filled variant, so it has no pen width or dash style; color is a raw uint.
        /// </summary>
        public virtual void DrawFillEllipse(int iX, int iY, int iWidth, int iHeight, uint clrColor, short iAlpha, bool bAntiAlias)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("DrawFillEllipse", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.DrawFillEllipse(iX, iY, iWidth, iHeight, clrColor, iAlpha, bAntiAlias);
            }
        }

        /// <summary>
        /// Filled counterpart of DrawPie, with double angles and a raw uint color.
        /// </summary>
        public virtual void DrawFillPie(int iLeft, int iTop, int iWidth, int iHeight, double iStartAngle, double iSweepAngle, uint clrColor, short iAlpha, bool bAntiAlias)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("DrawFillPie", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.DrawFillPie(iLeft, iTop, iWidth, iHeight, iStartAngle, iSweepAngle, clrColor, iAlpha, bAntiAlias);
            }
        }

        /// <summary>
        /// Filled counterpart of DrawRectangle.
        /// </summary>
        public virtual void DrawFillRectangle(int iLeft, int iTop, int iWidth, int iHeight, uint clrColor, short iAlpha, bool bAntiAlias)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("DrawFillRectangle", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.DrawFillRectangle(iLeft, iTop, iWidth, iHeight, clrColor, iAlpha, bAntiAlias);
            }
        }

        /// <summary>
        /// Position and size are shorts, so coordinates above 32767 cannot be expressed; the
        /// transparent color is a raw uint.
        /// </summary>
        public virtual void DrawImageEx(short iXPos, short iYPos, short iWidth, short iHeight, string strImageFile, uint clrTranColor, short iAlphaValue, short iInterpolationMode)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("DrawImageEx", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.DrawImageEx(iXPos, iYPos, iWidth, iHeight, strImageFile, clrTranColor, iAlphaValue, iInterpolationMode);
            }
        }

        /// <summary>
        /// Two endpoints as four ints plus pen, dash style, raw uint color, alpha and antialias
        /// flag, all forwarded unchanged.
        /// </summary>
        public virtual void DrawLine(int iLeft1, int iTop1, int iLeft2, int iTop2, short iPenWidth, short iDashStyle, uint clrColor, short iAlpha, bool bAntiAlias)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("DrawLine", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.DrawLine(iLeft1, iTop1, iLeft2, iTop2, iPenWidth, iDashStyle, clrColor, iAlpha, bAntiAlias);
            }
        }

        /// <summary>
        /// Outline counterpart of DrawFillPie.
        /// </summary>
        public virtual void DrawPie(int iLeft, int iTop, int iWidth, int iHeight, short iPenWidth, short iDashStyle, double iStartAngle, double iSweepAngle, uint clrColor, short iAlpha, bool bAntiAlias)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("DrawPie", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.DrawPie(iLeft, iTop, iWidth, iHeight, iPenWidth, iDashStyle, iStartAngle, iSweepAngle, clrColor, iAlpha, bAntiAlias);
            }
        }

        /// <summary>
        /// Outline rectangle; all nine arguments go to the control unchanged.
        /// </summary>
        public virtual void DrawRectangle(int iLeft, int iTop, int iWidth, int iHeight, short iPenWidth, short iDashStyle, uint clrColor, short iAlpha, bool bAntiAlias)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("DrawRectangle", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.DrawRectangle(iLeft, iTop, iWidth, iHeight, iPenWidth, iDashStyle, clrColor, iAlpha, bAntiAlias);
            }
        }

        /// <summary>
        /// Takes a texture file path in place of a color; the path is not checked here.
        /// </summary>
        public virtual void DrawTexturedLine(int iLeft1, int iTop1, int iLeft2, int iTop2, short iPenWidth, short iDashStyle, string strTextureFilePath, short iAlpha, bool bAntiAlias)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("DrawTexturedLine", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.DrawTexturedLine(iLeft1, iTop1, iLeft2, iTop2, iPenWidth, iDashStyle, strTextureFilePath, iAlpha, bAntiAlias);
            }
        }

        /// <summary>
        /// Boolean forwarded; no thread or task is started by the wrapper itself.
        /// </summary>
        public virtual void OCRScanTextAsync(bool bAsync)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("OCRScanTextAsync", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.OCRScanTextAsync(bAsync);
            }
        }

        /// <summary>
        /// Position is two shorts; the text string is forwarded unchanged.
        /// </summary>
        public virtual void DrawText(short iXPos, short iYPos, string strText, bool bAntiAlias)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("DrawText", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.DrawText(iXPos, iYPos, strText, bAntiAlias);
            }
        }

        /// <summary>
        /// Raw short forwarded without mapping.
        /// </summary>
        public virtual void DrawTextAlignment(short iAlignment)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("DrawTextAlignment", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.DrawTextAlignment(iAlignment);
            }
        }

        /// <summary>
        /// The explicit double cast fixes the wrapper's return type to double whatever numeric type
        /// the interface declares.
        /// </summary>
        public virtual double BlankPageGetConfidence()
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("BlankPageGetConfidence", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return (double)ocx.BlankPageGetConfidence();
            }
        }

        /// <summary>
        /// Double threshold forwarded unchanged; no range is applied here.
        /// </summary>
        public virtual bool BlankPageIsBlank(double iConfidence)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("BlankPageIsBlank", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return ocx.BlankPageIsBlank(iConfidence);
            }
        }

        /// <summary>
        /// Handle passed as a 32-bit int; nothing here records which handles were issued, so
        /// passing one twice is not detected by the wrapper.
        /// </summary>
        public virtual void DeleteBitmapHandle(int iBitmapHandle)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("DeleteBitmapHandle", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.DeleteBitmapHandle(iBitmapHandle);
            }
        }

        /// <summary>
        /// Handle is a 32-bit int and the transparent color a raw uint; both pass through
        /// unchanged.
        /// </summary>
        public virtual void DrawImageHBITMAP(short iXPos, short iYPos, int hBitmapHandle, uint clrTranColor, short iAlphaValue)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("DrawImageHBITMAP", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.DrawImageHBITMAP(iXPos, iYPos, hBitmapHandle, clrTranColor, iAlphaValue);
            }
        }

        /// <summary>
        /// Boolean forwarded with no return value.
        /// </summary>
        public virtual void BarCodeWriterFitToRect(bool bFit)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("BarCodeWriterFitToRect", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.BarCodeWriterFitToRect(bFit);
            }
        }

        /// <summary>
        /// Returns the control's string unchanged.
        /// </summary>
        public virtual string BarCodeWriterGetErrorMessage()
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("BarCodeWriterGetErrorMessage", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return ocx.BarCodeWriterGetErrorMessage();
            }
        }

        /// <summary>
        /// Two ints forwarded unchanged.
        /// </summary>
        public virtual void BarCodeWriterLeftTopPos(int iLeft, int iTop)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("BarCodeWriterLeftTopPos", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.BarCodeWriterLeftTopPos(iLeft, iTop);
            }
        }

        /// <summary>
        /// Short result passed back unchanged; the wrapper does not interpret it.
        /// </summary>
        public virtual short BarCodeWriterPreview()
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("BarCodeWriterPreview", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return ocx.BarCodeWriterPreview();
            }
        }

        /// <summary>
        /// File name and type strings forwarded unchanged; the short result is the control's own
        /// code.
        /// </summary>
        public virtual short BarCodeWriterSave(string strFileName, string strFileType)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("BarCodeWriterSave", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return ocx.BarCodeWriterSave(strFileName, strFileType);
            }
        }

        /// <summary>
        /// Handle returned as a 32-bit int, the same form DeleteBitmapHandle accepts.
        /// </summary>
        public virtual int BarCodeWriterSaveHBITMAP()
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("BarCodeWriterSaveHBITMAP", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return ocx.BarCodeWriterSaveHBITMAP();
            }
        }

        /// <summary>
        /// Short size forwarded without lower bound.
        /// </summary>
        public virtual void BarCodeWriterSetFontSize(short iFontSize)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("BarCodeWriterSetFontSize", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.BarCodeWriterSetFontSize(iFontSize);
            }
        }

        /// <summary>
        /// Int forwarded without check against zero or negatives.
        /// </summary>
        public virtual void BarCodeWriterSetHeight(int iHeight)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("BarCodeWriterSetHeight", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.BarCodeWriterSetHeight(iHeight);
            }
        }

        /// <summary>
        /// Two ints forwarded unchanged.
        /// </summary>
        public virtual void BarCodeWriterSetOutputArea(int iWidth, int iHeight)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("BarCodeWriterSetOutputArea", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.BarCodeWriterSetOutputArea(iWidth, iHeight);
            }
        }

        /// <summary>
        /// Takes no arguments; the call is forwarded with only the null-ocx guard.
        /// </summary>
        public virtual void ConvertTo8bpp()
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ConvertTo8bpp", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.ConvertTo8bpp();
            }
        }

        /// <summary>
        /// Same no-argument forwarding as ConvertTo8bpp.
        /// </summary>
        public virtual void ConvertTo8bppGrayScale()
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ConvertTo8bppGrayScale", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.ConvertTo8bppGrayScale();
            }
        }

        /// <summary>
        /// Five arguments forwarded in order; the short result is passed back unchanged.
        /// </summary>
        public virtual short ExportTIF(string strInputFile, string strOutputFile, string strFileType, short iPageNo, short iBpp)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ExportTIF", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return ocx.ExportTIF(strInputFile, strOutputFile, strFileType, iPageNo, iBpp);
            }
        }

        /// <summary>
        /// Short size forwarded; the wrapper does not check that it is positive or odd.
        /// </summary>
        public virtual void Median(short iSize)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Median", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.Median(iSize);
            }
        }

        /// <summary>
        /// No arguments; forwarded with only the guard.
        /// </summary>
        public virtual void Blur()
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Blur", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.Blur();
            }
        }

        /// <summary>
        /// Short page number forwarded without range check.
        /// </summary>
        public virtual void DrawPageOnly(short iPage)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("DrawPageOnly", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.DrawPageOnly(iPage);
            }
        }

        /// <summary>
        /// No arguments; forwarded with only the guard.
        /// </summary>
        public virtual void ClearDrawPageOnly()
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ClearDrawPageOnly", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.ClearDrawPageOnly();
            }
        }

        /// <summary>
        /// Short index forwarded without checking it against the count from BarCodeReadFullPage or
        /// BarCodeReadByZone.
        /// </summary>
        public virtual string BarCodeGetType(short iIndex)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("BarCodeGetType", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return ocx.BarCodeGetType(iIndex);
            }
        }

        /// <summary>
        /// Short result passed back unchanged.
        /// </summary>
        public virtual short BarCodeReadFullPage()
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("BarCodeReadFullPage", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return ocx.BarCodeReadFullPage();
            }
        }

        /// <summary>
        /// Short index forwarded without range check; the string comes from the control.
        /// </summary>
        public virtual string BarCodeGetValue(short iIndex)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("BarCodeGetValue", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return ocx.BarCodeGetValue(iIndex);
            }
        }

        /// <summary>
        /// Four int zone values forwarded unchanged; a zone outside the image is not rejected here.
        /// </summary>
        public virtual short BarCodeReadByZone(int iLeft, int iTop, int iWidth, int iHeight)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("BarCodeReadByZone", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return ocx.BarCodeReadByZone(iLeft, iTop, iWidth, iHeight);
            }
        }

        /// <summary>
        /// Short index in, short result out, both unchanged.
        /// </summary>
        public virtual short BarCodeGetScore(short iIndex)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("BarCodeGetScore", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return ocx.BarCodeGetScore(iIndex);
            }
        }

        /// <summary>
        /// No arguments; forwarded with only the guard.
        /// </summary>
        public virtual void ClearRotateMultiPageOnly()
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ClearRotateMultiPageOnly", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.ClearRotateMultiPageOnly();
            }
        }

        /// <summary>
        /// Enum from the control's type library; an undefined value cast to it is not rejected.
        /// </summary>
        public virtual void RotateMultiPage(SCRIBBLELib.ROTATE_TYPE iRotateType)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("RotateMultiPage", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.RotateMultiPage(iRotateType);
            }
        }

        /// <summary>
        /// Short page plus the same unchecked enum as RotateMultiPage.
        /// </summary>
        public virtual void RotateMultiPageOnly(short iPage, SCRIBBLELib.ROTATE_TYPE iRotateType)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("RotateMultiPageOnly", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.RotateMultiPageOnly(iPage, iRotateType);
            }
        }

        /// <summary>
        /// String path in, short code out, both unchanged.
        /// </summary>
        public virtual short TIFGetCompressionInfo(string strSourceTIF)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("TIFGetCompressionInfo", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return ocx.TIFGetCompressionInfo(strSourceTIF);
            }
        }

        /// <summary>
        /// The list is one string, and strDelimit is passed alongside it; the wrapper does no
        /// splitting of its own.
        /// </summary>
        public virtual short TIFMergeMultiFiles(string strTIFFFileList, string strOutputTIFFile, string strDelimit)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("TIFMergeMultiFiles", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return ocx.TIFMergeMultiFiles(strTIFFFileList, strOutputTIFFile, strDelimit);
            }
        }

        /// <summary>
        /// Angle is a double, so fractional degrees pass through; the three background parts are
        /// shorts and are not clamped to 0 to 255 here.
        /// </summary>
        public virtual void RotateAt(double iAngle, short iBgRedColor, short iBgGreenColor, short iBgBlueColor)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("RotateAt", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.RotateAt(iAngle, iBgRedColor, iBgGreenColor, iBgBlueColor);
            }
        }

        /// <summary>
        /// Two short page numbers with no check that start is not after end.
        /// </summary>
        public virtual bool TIFExportPages(string strSourceTIF, short iStartPage, short iEndPage, string strOutputDir)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("TIFExportPages", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return ocx.TIFExportPages(strSourceTIF, iStartPage, iEndPage, strOutputDir);
            }
        }

        /// <summary>
        /// No arguments; forwarded with only the guard.
        /// </summary>
        public virtual void ClearDrawArc()
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ClearDrawArc", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.ClearDrawArc();
            }
        }

        /// <summary>
        /// No arguments; forwarded with only the guard.
        /// </summary>
        public virtual void ClearDrawBezier()
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ClearDrawBezier", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.ClearDrawBezier();
            }
        }

        /// <summary>
        /// No arguments; forwarded with only the guard.
        /// </summary>
        public virtual void ClearDrawEllipse()
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ClearDrawEllipse", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.ClearDrawEllipse();
            }
        }

        /// <summary>
        /// No arguments; forwarded with only the guard.
        /// </summary>
        public virtual void ClearDrawFillEllipse()
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ClearDrawFillEllipse", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.ClearDrawFillEllipse();
            }
        }

        /// <summary>
        /// No arguments; forwarded with only the guard.
        /// </summary>
        public virtual void ClearDrawFillPie()
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ClearDrawFillPie", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.ClearDrawFillPie();
            }
        }

        /// <summary>
        /// No arguments; forwarded with only the guard.
        /// </summary>
        public virtual void ClearDrawFillRectangle()
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ClearDrawFillRectangle", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.ClearDrawFillRectangle();
            }
        }

        /// <summary>
        /// No arguments; forwarded with only the guard.
        /// </summary>
        public virtual void ClearDrawLine()
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ClearDrawLine", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.ClearDrawLine();
            }
        }

        /// <summary>
        /// No arguments; forwarded with only the guard.
        /// </summary>
        public virtual void ClearDrawPie()
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ClearDrawPie", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.ClearDrawPie();
            }
        }

        /// <summary>
        /// No arguments; forwarded with only the guard.
        /// </summary>
        public virtual void ClearDrawRectangle()
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ClearDrawRectangle", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.ClearDrawRectangle();
            }
        }

        /// <summary>
        /// Four ints forwarded unchanged; zero or negative width and height are not rejected here.
        /// </summary>
        public virtual void DrawSelectionRect(int iLeft, int iTop, int iWidth, int iHeight)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("DrawSelectionRect", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.DrawSelectionRect(iLeft, iTop, iWidth, iHeight);
            }
        }

        /// <summary>
        /// Typed as object so interop can marshal whatever the caller supplies, typically as a COM
        /// VARIANT; the wrapper does not check that it is an array.
        /// </summary>
        public virtual bool LoadFromByteArray(object pBuffer)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("LoadFromByteArray", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return ocx.LoadFromByteArray(pBuffer);
            }
        }

        /// <summary>
        /// Explicit cast to double, as in BlankPageGetConfidence.
        /// </summary>
        public virtual double GetScaleX()
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("GetScaleX", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return (double)ocx.GetScaleX();
            }
        }

        /// <summary>
        /// Same cast as GetScaleX, read independently of it.
        /// </summary>
        public virtual double GetScaleY()
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("GetScaleY", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return (double)ocx.GetScaleY();
            }
        }

        /// <summary>
        /// Int index forwarded without range check against OCRGetRecognizedCharCount.
        /// </summary>
        public virtual int OCRGetRecognizedCharBottom(int iCharIndex)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("OCRGetRecognizedCharBottom", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return ocx.OCRGetRecognizedCharBottom(iCharIndex);
            }
        }

        /// <summary>
        /// Returns the control's int unchanged; no conversion to char happens here.
        /// </summary>
        public virtual int OCRGetRecognizedCharCode(int iCharIndex)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("OCRGetRecognizedCharCode", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return ocx.OCRGetRecognizedCharCode(iCharIndex);
            }
        }

        /// <summary>
        /// Int index in, int result out, both unchanged.
        /// </summary>
        public virtual int OCRGetRecognizedCharConfidence(int iCharIndex)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("OCRGetRecognizedCharConfidence", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return ocx.OCRGetRecognizedCharConfidence(iCharIndex);
            }
        }

        /// <summary>
        /// Returns the control's int count with no caching.
        /// </summary>
        public virtual int OCRGetRecognizedCharCount()
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("OCRGetRecognizedCharCount", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return ocx.OCRGetRecognizedCharCount();
            }
        }

        /// <summary>
        /// Same unchecked index shape as OCRGetRecognizedCharBottom.
        /// </summary>
        public virtual int OCRGetRecognizedCharLeft(int iCharIndex)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("OCRGetRecognizedCharLeft", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return ocx.OCRGetRecognizedCharLeft(iCharIndex);
            }
        }

        /// <summary>
        /// Same unchecked index shape as OCRGetRecognizedCharBottom.
        /// </summary>
        public virtual int OCRGetRecognizedCharLine(int iCharIndex)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("OCRGetRecognizedCharLine", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return ocx.OCRGetRecognizedCharLine(iCharIndex);
            }
        }

        /// <summary>
        /// Same unchecked index shape as OCRGetRecognizedCharBottom.
        /// </summary>
        public virtual int OCRGetRecognizedCharRight(int iCharIndex)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("OCRGetRecognizedCharRight", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return ocx.OCRGetRecognizedCharRight(iCharIndex);
            }
        }

        /// <summary>
        /// Same unchecked index shape as OCRGetRecognizedCharBottom.
        /// </summary>
        public virtual int OCRGetRecognizedCharSpaces(int iCharIndex)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("OCRGetRecognizedCharSpaces", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return ocx.OCRGetRecognizedCharSpaces(iCharIndex);
            }
        }

        /// <summary>
        /// Same unchecked index shape as OCRGetRecognizedCharBottom.
        /// </summary>
        public virtual int OCRGetRecognizedCharTop(int iCharIndex)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("OCRGetRecognizedCharTop", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return ocx.OCRGetRecognizedCharTop(iCharIndex);
            }
        }

        /// <summary>
        /// Returns the control's string unchanged.
        /// </summary>
        public virtual string OCRGetRecognizedText()
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("OCRGetRecognizedText", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return ocx.OCRGetRecognizedText();
            }
        }

        /// <summary>
        /// Returns the control's bool; the wrapper tracks no scan state of its own.
        /// </summary>
        public virtual bool OCRIsRecognizing()
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("OCRIsRecognizing", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return ocx.OCRIsRecognizing();
            }
        }

        /// <summary>
        /// String path forwarded; the bool comes from the control.
        /// </summary>
        public virtual bool OCRSaveRecognizedText(string strTextFile)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("OCRSaveRecognizedText", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return ocx.OCRSaveRecognizedText(strTextFile);
            }
        }

        /// <summary>
        /// Four ints forwarded unchanged, like DrawSelectionRect.
        /// </summary>
        public virtual void OCRSetRect(int iLeft, int iTop, int iWidth, int iHeight)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("OCRSetRect", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.OCRSetRect(iLeft, iTop, iWidth, iHeight);
            }
        }

        /// <summary>
        /// Short type plus dictionary path string; the short result is the control's code.
        /// </summary>
        public virtual short OCRStartScan(short iDictionaryType, string strDictionaryPath)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("OCRStartScan", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return ocx.OCRStartScan(iDictionaryType, strDictionaryPath);
            }
        }

        /// <summary>
        /// No arguments; forwarded with only the guard.
        /// </summary>
        public virtual void OCRStopScan()
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("OCRStopScan", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.OCRStopScan();
            }
        }

        /// <summary>
        /// No arguments; forwarded with only the guard.
        /// </summary>
        public virtual void ConvertTo16bppRGB555()
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ConvertTo16bppRGB555", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.ConvertTo16bppRGB555();
            }
        }

        /// <summary>
        /// Same three parameters as OCR2SearchablePDF; the short result is passed back unchanged.
        /// </summary>
        public virtual short OCR2SearchableMultipagePDF(string strPDFFile, short iDictionaryType, string strDictionaryPath)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("OCR2SearchableMultipagePDF", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return ocx.OCR2SearchableMultipagePDF(strPDFFile, iDictionaryType, strDictionaryPath);
            }
        }

        /// <summary>
        /// PDF path, short type and dictionary path forwarded in order.
        /// </summary>
        public virtual short OCR2SearchablePDF(string strPDFFile, short iDictionaryType, string strDictionaryPath)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("OCR2SearchablePDF", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return ocx.OCR2SearchablePDF(strPDFFile, iDictionaryType, strDictionaryPath);
            }
        }

        /// <summary>
        /// No arguments; forwarded with only the guard.
        /// </summary>
        public virtual void ConvertTo16bppRGB565()
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ConvertTo16bppRGB565", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.ConvertTo16bppRGB565();
            }
        }

        /// <summary>
        /// No arguments; forwarded with only the guard.
        /// </summary>
        public virtual void ConvertTo1bpp()
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ConvertTo1bpp", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.ConvertTo1bpp();
            }
        }

        /// <summary>
        /// No arguments; forwarded with only the guard.
        /// </summary>
        public virtual void ConvertTo24bpp()
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ConvertTo24bpp", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.ConvertTo24bpp();
            }
        }

        /// <summary>
        /// No arguments; forwarded with only the guard.
        /// </summary>
        public virtual void ConvertTo32bpp()
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ConvertTo32bpp", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.ConvertTo32bpp();
            }
        }

        /// <summary>
        /// No arguments; forwarded with only the guard.
        /// </summary>
        public virtual void ConvertTo32bppARGB()
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ConvertTo32bppARGB", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.ConvertTo32bppARGB();
            }
        }

        /// <summary>
        /// No arguments; forwarded with only the guard.
        /// </summary>
        public virtual void ConvertTo4bpp()
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ConvertTo4bpp", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.ConvertTo4bpp();
            }
        }

        /// <summary>
        /// Short value forwarded without clamping.
        /// </summary>
        public virtual void Diffuse(short iValue)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Diffuse", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.Diffuse(iValue);
            }
        }

        /// <summary>
        /// Two shorts forwarded unchanged.
        /// </summary>
        public virtual void Emboss(short iValue, short iDirection)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Emboss", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.Emboss(iValue, iDirection);
            }
        }

        /// <summary>
        /// Two shorts forwarded unchanged.
        /// </summary>
        public virtual void Mosaic(short iType, short iValue)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Mosaic", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.Mosaic(iType, iValue);
            }
        }

        /// <summary>
        /// Short brightness plus two raw uint colors; no Color conversion is done.
        /// </summary>
        public virtual void Monochrome(short iBrightness, uint clrColor1, uint clrColor2)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Monochrome", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.Monochrome(iBrightness, clrColor1, clrColor2);
            }
        }

        /// <summary>
        /// Four shorts forwarded unchanged; the wrapper does not check iRadius1 against iRadius2.
        /// </summary>
        public virtual void FocalBW(short iRadius1, short iRadius2, short iX, short iY)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("FocalBW", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.FocalBW(iRadius1, iRadius2, iX, iY);
            }
        }

        /// <summary>
        /// Short forwarded without clamping.
        /// </summary>
        public virtual void SharpenEdge(short iValue)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("SharpenEdge", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.SharpenEdge(iValue);
            }
        }

        /// <summary>
        /// Short forwarded unchanged; values beyond one turn are not reduced here.
        /// </summary>
        public virtual void Twirl(short iDegress)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Twirl", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.Twirl(iDegress);
            }
        }

        /// <summary>
        /// Two shorts forwarded unchanged.
        /// </summary>
        public virtual void Noise(short iValue, short iType)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Noise", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.Noise(iValue, iType);
            }
        }

        /// <summary>
        /// Short code forwarded without mapping.
        /// </summary>
        public virtual void VScroll(short iSBCode)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("VScroll", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.VScroll(iSBCode);
            }
        }

        /// <summary>
        /// Short code forwarded without mapping.
        /// </summary>
        public virtual void HScroll(short iSBCode)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("HScroll", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.HScroll(iSBCode);
            }
        }

        /// <summary>
        /// Thumbnail size is two shorts and background a raw uint; the short result is the
        /// control's code.
        /// </summary>
        public virtual short CreateThumbnail(string strFileName, string strFileType, short iThumbnailWidth, short iThumbnailHeight, uint clrBackColor)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("CreateThumbnail", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return ocx.CreateThumbnail(strFileName, strFileType, iThumbnailWidth, iThumbnailHeight, clrBackColor);
            }
        }

        /// <summary>
        /// Typed as object and passed to the control unchanged; no .NET Stream adapter is applied
        /// here.
        /// </summary>
        public virtual bool LoadFromStream(object pStream)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("LoadFromStream", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return ocx.LoadFromStream(pStream);
            }
        }

        /// <summary>
        /// URL string and short page forwarded; no URI parsing happens in the wrapper.
        /// </summary>
        public virtual bool LoadImageFromURL(string strURL, short iPageNo)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("LoadImageFromURL", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return ocx.LoadImageFromURL(strURL, iPageNo);
            }
        }

        /// <summary>
        /// No arguments; forwarded with only the guard.
        /// </summary>
        public virtual void ZoomIn()
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ZoomIn", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.ZoomIn();
            }
        }

        /// <summary>
        /// No arguments; forwarded with only the guard.
        /// </summary>
        public virtual void ZoomOut()
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ZoomOut", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.ZoomOut();
            }
        }

        /// <summary>
        /// All four ints are ref, so the caller's variables are handed to the control and hold
        /// whatever values it writes back; their values on entry are sent as well.
        /// </summary>
        public virtual void GetSelectionRect(ref int iLeft, ref int iTop, ref int iWidth, ref int iHeight)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("GetSelectionRect", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.GetSelectionRect(ref iLeft, ref iTop, ref iWidth, ref iHeight);
            }
        }

        /// <summary>
        /// Returns the control's bool unchanged.
        /// </summary>
        public virtual bool Crop()
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Crop", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return ocx.Crop();
            }
        }

        /// <summary>
        /// File name and type strings forwarded; the short result is passed back unchanged.
        /// </summary>
        public virtual short Crop2ImageFile(string strFileName, string strFileType)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Crop2ImageFile", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return ocx.Crop2ImageFile(strFileName, strFileType);
            }
        }

        /// <summary>
        /// Handle returned as a 32-bit int, the same form DeleteBitmapHandle accepts.
        /// </summary>
        public virtual int Crop2HBITMAP()
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Crop2HBITMAP", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return ocx.Crop2HBITMAP();
            }
        }

        /// <summary>
        /// Returns the control's bool unchanged.
        /// </summary>
        public virtual bool Crop2Clipboard()
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Crop2Clipboard", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return ocx.Crop2Clipboard();
            }
        }

        /// <summary>
        /// Path and short page forwarded without range check.
        /// </summary>
        public virtual bool TIFDeletePage(string strFileName, short iPageNo)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("TIFDeletePage", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return ocx.TIFDeletePage(strFileName, iPageNo);
            }
        }

        /// <summary>
        /// Three paths forwarded in order; the wrapper does not check that the output differs from
        /// either input.
        /// </summary>
        public virtual bool TIFMerge(string strTIFFile1, string strTIFFile2, string strOutputTIFFile)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("TIFMerge", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return ocx.TIFMerge(strTIFFile1, strTIFFile2, strOutputTIFFile);
            }
        }

        /// <summary>
        /// Short page and three paths forwarded in order.
        /// </summary>
        public virtual bool TIFSplit(string strSourceTIFFile, short iStartFromPageNo, string strOutputTIFFile1, string strOutputTIFFile2)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("TIFSplit", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return ocx.TIFSplit(strSourceTIFFile, iStartFromPageNo, strOutputTIFFile1, strOutputTIFFile2);
            }
        }

        /// <summary>
        /// Short insert position forwarded without range check.
        /// </summary>
        public virtual bool TIFAddPage(string strSourceTIFFile, short iInsertAtPageNo, string strAppendTIFFile)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("TIFAddPage", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return ocx.TIFAddPage(strSourceTIFFile, iInsertAtPageNo, strAppendTIFFile);
            }
        }

        /// <summary>
        /// Two short pages forwarded; equal values are not special-cased here.
        /// </summary>
        public virtual bool TIFSwap(string strSourceTIFFile, short iPage1, short iPage2)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("TIFSwap", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return ocx.TIFSwap(strSourceTIFFile, iPage1, iPage2);
            }
        }

        /// <summary>
        /// Boolean forwarded with no return value.
        /// </summary>
        public virtual void ResetDefaultImage(bool bReDraw)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ResetDefaultImage", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.ResetDefaultImage(bReDraw);
            }
        }

        /// <summary>
        /// Returns the control's bool unchanged.
        /// </summary>
        public virtual bool BackupCurrentImage()
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("BackupCurrentImage", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return ocx.BackupCurrentImage();
            }
        }

        /// <summary>
        /// No arguments; forwarded with only the guard.
        /// </summary>
        public virtual void ClearSelectionRect()
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ClearSelectionRect", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.ClearSelectionRect();
            }
        }

        /// <summary>
        /// Two paths in, short code out, all unchanged.
        /// </summary>
        public virtual short Image2PDF(string strSourceFile, string strPDFFile)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Image2PDF", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return ocx.Image2PDF(strSourceFile, strPDFFile);
            }
        }

        /// <summary>
        /// No arguments; forwarded with only the guard.
        /// </summary>
        public virtual void Rotate270()
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Rotate270", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.Rotate270();
            }
        }

        /// <summary>
        /// Short value forwarded unchanged; it is separate from Rotate90, Rotate180, Rotate270 and
        /// RotateAt.
        /// </summary>
        public virtual void Rotate(short iValue)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Rotate", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.Rotate(iValue);
            }
        }

        /// <summary>
        /// Returns the control's bool unchanged.
        /// </summary>
        public virtual bool PasteFromClipboard()
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("PasteFromClipboard", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return ocx.PasteFromClipboard();
            }
        }

        /// <summary>
        /// Short style plus two raw uint colors, forwarded without conversion.
        /// </summary>
        public virtual void SetHashBrushValue(short iBrushStyle, uint clrForeColor, uint clrBackColor)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("SetHashBrushValue", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.SetHashBrushValue(iBrushStyle, clrForeColor, clrBackColor);
            }
        }

        /// <summary>
        /// Raw uint color forwarded without conversion.
        /// </summary>
        public virtual void SetOutlineTextBackColor(uint clrBack)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("SetOutlineTextBackColor", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.SetOutlineTextBackColor(clrBack);
            }
        }

        /// <summary>
        /// Raw uint color forwarded without conversion.
        /// </summary>
        public virtual void SetOutlineTextBorderColor(uint clrBorder)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("SetOutlineTextBorderColor", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.SetOutlineTextBorderColor(clrBorder);
            }
        }

        /// <summary>
        /// String path forwarded unchanged.
        /// </summary>
        public virtual void SetTextureBrushImage(string strImage)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("SetTextureBrushImage", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.SetTextureBrushImage(strImage);
            }
        }

        /// <summary>
        /// Typed as object and passed to the control as given; the wrapper does not inspect it.
        /// </summary>
        public virtual bool ReadBinary(object pField)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ReadBinary", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return ocx.ReadBinary(pField);
            }
        }

        /// <summary>
        /// Same object pass-through as ReadBinary.
        /// </summary>
        public virtual bool WriteBinary(object pField)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("WriteBinary", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return ocx.WriteBinary(pField);
            }
        }

        /// <summary>
        /// Unlike most members, this one converts its argument: the .NET Image becomes an OLE
        /// picture object before the call.
        /// </summary>
        public virtual void ImportFromPictureBox(Image pic)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("ImportFromPictureBox", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                // GetIPictureFromPicture builds the OLE picture; the cast to StdPicture throws
                // InvalidCastException if the object it returns is not of that type.
                stdole.StdPicture ipic = (stdole.StdPicture)GetIPictureFromPicture(pic);
                ocx.ImportFromPictureBox(ipic);
            }
        }

        /// <summary>
        /// Short width and raw uint color forwarded unchanged.
        /// </summary>
        public virtual void AddBorder(short iBorderWidth, uint clrBorder)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("AddBorder", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.AddBorder(iBorderWidth, clrBorder);
            }
        }

        /// <summary>
        /// Two raw uint colors and a short mode, forwarded without conversion.
        /// </summary>
        public virtual void AddGradientBorder(short iBorderWidth, uint clrColor1, uint clrColor2, short iGradientMode)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("AddGradientBorder", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.AddGradientBorder(iBorderWidth, clrColor1, clrColor2, iGradientMode);
            }
        }

        /// <summary>
        /// Short position, file path, raw uint transparent color and short alpha, all passed
        /// unchanged.
        /// </summary>
        public virtual void DrawImage(short iXPos, short iYPos, string strImageFile, uint clrTranColor, short iAlphaValue)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("DrawImage", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.DrawImage(iXPos, iYPos, strImageFile, clrTranColor, iAlphaValue);
            }
        }

        /// <summary>
        /// Short count returned with no caching.
        /// </summary>
        public virtual short GetExifTagsCount()
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("GetExifTagsCount", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return ocx.GetExifTagsCount();
            }
        }

        /// <summary>
        /// Short index forwarded without checking it against GetExifTagsCount.
        /// </summary>
        public virtual string GetExifTagsName(short index)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("GetExifTagsName", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return ocx.GetExifTagsName(index);
            }
        }

        /// <summary>
        /// Same unchecked index as GetExifTagsName.
        /// </summary>
        public virtual string GetExifTagsValue(short index)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("GetExifTagsValue", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return ocx.GetExifTagsValue(index);
            }
        }

        /// <summary>
        /// No arguments; forwarded with only the guard.
        /// </summary>
        public virtual void InvertColor()
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("InvertColor", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.InvertColor();
            }
        }

        /// <summary>
        /// Two strings forwarded; the bool comes from the control.
        /// </summary>
        public virtual bool SetExifStringValue(string strTagName, string strValue)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("SetExifStringValue", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return ocx.SetExifStringValue(strTagName, strValue);
            }
        }

        /// <summary>
        /// Three shorts forwarded unchanged, one per channel, with no clamping.
        /// </summary>
        public virtual void Brightness(short iRed, short iGreen, short iBlue)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Brightness", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.Brightness(iRed, iGreen, iBlue);
            }
        }

        /// <summary>
        /// Short value forwarded without clamping.
        /// </summary>
        public virtual void Contrast(short iValue)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Contrast", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.Contrast(iValue);
            }
        }

        /// <summary>
        /// Short value forwarded without clamping.
        /// </summary>
        public virtual void Saturation(short iValue)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Saturation", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.Saturation(iValue);
            }
        }

        /// <summary>
        /// Three shorts forwarded unchanged.
        /// </summary>
        public virtual void Hue(short iRed, short iGreen, short iBlue)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Hue", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.Hue(iRed, iGreen, iBlue);
            }
        }

        /// <summary>
        /// Double forwarded unchanged; zero or negative values are not rejected here.
        /// </summary>
        public virtual void Gamma(double iValue)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Gamma", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.Gamma(iValue);
            }
        }

        /// <summary>
        /// Three shorts forwarded unchanged.
        /// </summary>
        public virtual void Ligthness(short iRed, short iGreen, short iBlue)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Ligthness", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.Ligthness(iRed, iGreen, iBlue);
            }
        }

        /// <summary>
        /// No arguments; forwarded with only the guard.
        /// </summary>
        public virtual void DeSaturation()
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("DeSaturation", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.DeSaturation();
            }
        }

        /// <summary>
        /// No arguments; forwarded with only the guard.
        /// </summary>
        public virtual void Sharpen()
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Sharpen", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.Sharpen();
            }
        }

        /// <summary>
        /// Short value forwarded without clamping.
        /// </summary>
        public virtual void AntiNoise(short iValue)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("AntiNoise", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.AntiNoise(iValue);
            }
        }

        /// <summary>
        /// No arguments; forwarded with only the guard.
        /// </summary>
        public virtual void Rotate90()
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Rotate90", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.Rotate90();
            }
        }

        /// <summary>
        /// File name and type strings forwarded; the short result is passed back for the caller to
        /// interpret.
        /// </summary>
        public virtual short Save(string strFileName, string strFileType)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Save", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return ocx.Save(strFileName, strFileType);
            }
        }

        /// <summary>
        /// Short result passed back unchanged.
        /// </summary>
        public virtual short GetHorzScrollBarPos()
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("GetHorzScrollBarPos", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return ocx.GetHorzScrollBarPos();
            }
        }

        /// <summary>
        /// Short result passed back unchanged.
        /// </summary>
        public virtual short GetVertScrollBarPos()
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("GetVertScrollBarPos", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return ocx.GetVertScrollBarPos();
            }
        }

        /// <summary>
        /// Two shorts forwarded; values outside the scroll range are not clamped here.
        /// </summary>
        public virtual void SetScrollBarPos(short x, short y)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("SetScrollBarPos", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.SetScrollBarPos(x, y);
            }
        }

        /// <summary>
        /// Boolean in, short code out, both unchanged.
        /// </summary>
        public virtual short PrintImage(bool bShow)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("PrintImage", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return ocx.PrintImage(bShow);
            }
        }

        /// <summary>
        /// Raw uint color forwarded without conversion; unlike the Color properties, no OLE packing
        /// is applied.
        /// </summary>
        public virtual void SetBackgroundColor(uint bgColor)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("SetBackgroundColor", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.SetBackgroundColor(bgColor);
            }
        }

        /// <summary>
        /// No arguments; forwarded with only the guard.
        /// </summary>
        public virtual void Redraw()
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Redraw", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.Redraw();
            }
        }

        /// <summary>
        /// Path and short page forwarded; the short result is the control's code.
        /// </summary>
        public virtual short LoadMultiPage(string strFileName, short iPage)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("LoadMultiPage", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return ocx.LoadMultiPage(strFileName, iPage);
            }
        }

        /// <summary>
        /// Short count, so more than 32767 pages cannot be expressed.
        /// </summary>
        public virtual short GetTotalPage()
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("GetTotalPage", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return ocx.GetTotalPage();
            }
        }

        /// <summary>
        /// Width and height are shorts forwarded without a lower bound.
        /// </summary>
        public virtual short SaveBySize(string strFileName, string strFileType, short iUserWidth, short iUserHeight)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("SaveBySize", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return ocx.SaveBySize(strFileName, strFileType, iUserWidth, iUserHeight);
            }
        }

        /// <summary>
        /// No arguments; forwarded with only the guard.
        /// </summary>
        public virtual void Rotate180()
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Rotate180", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.Rotate180();
            }
        }

        /// <summary>
        /// The reverse of ImportFromPictureBox: the control's OLE picture is turned into a .NET
        /// Image by GetPictureFromIPicture and then cast to Image.
        /// </summary>
        public virtual Image Copy2PictureBox()
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Copy2PictureBox", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return (Image)GetPictureFromIPicture(ocx.Copy2PictureBox());
            }
        }

        /// <summary>
        /// Handle returned as a 32-bit int, the same form DeleteBitmapHandle accepts.
        /// </summary>
        public virtual int Copy2HBITMAP()
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Copy2HBITMAP", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return ocx.Copy2HBITMAP();
            }
        }

        /// <summary>
        /// Returns the control's bool unchanged.
        /// </summary>
        public virtual bool Copy2Clipboard()
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("Copy2Clipboard", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return ocx.Copy2Clipboard();
            }
        }

        /// <summary>
        /// Printer name string forwarded; the wrapper does not look the printer up.
        /// </summary>
        public virtual short PrintImage2Printer(string strPrintName)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("PrintImage2Printer", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return ocx.PrintImage2Printer(strPrintName);
            }
        }

        /// <summary>
        /// String path forwarded; no duplicate check is made here, so adding the same path twice is
        /// left to the control.
        /// </summary>
        public virtual bool AddTIF(string strFileName)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("AddTIF", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return ocx.AddTIF(strFileName);
            }
        }

        /// <summary>
        /// String path forwarded; the bool comes from the control.
        /// </summary>
        public virtual bool SaveTIF(string strFileName)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("SaveTIF", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return ocx.SaveTIF(strFileName);
            }
        }

        /// <summary>
        /// Short count returned with no caching.
        /// </summary>
        public virtual short GetTIFCount()
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("GetTIFCount", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return ocx.GetTIFCount();
            }
        }

        /// <summary>
        /// Short index forwarded without checking it against GetTIFCount.
        /// </summary>
        public virtual string GetTIFFileName(short iIndex)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("GetTIFFileName", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return ocx.GetTIFFileName(iIndex);
            }
        }

        /// <summary>
        /// Short index forwarded without range check.
        /// </summary>
        public virtual bool RemoveTIF(short iIndex)
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("RemoveTIF", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                return ocx.RemoveTIF(iIndex);
            }
        }

        /// <summary>
        /// No arguments; forwarded with only the guard.
        /// </summary>
        public virtual void RemoveAllTIF()
        {
            if (ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("RemoveAllTIF", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            else
            {
                ocx.RemoveAllTIF();
            }
        }

        /// <summary>
        /// AxHost calls this when the control is ready to deliver events. A new sink is registered
        /// on the control's connection point for _DImageViewerEvents, and the cookie is kept for
        /// DetachSink. ConnectionPointCookie throws if ocx is null or the connection point is
        /// missing; the empty catch absorbs that, so the control still runs but none of the public
        /// events is ever raised.
        /// </summary>
        protected override void CreateSink()
        {
            try
            {
                // Built before the cookie, so the connection point receives a fully constructed
                // sink; if the next line throws, eventMulticaster stays assigned but unregistered.
                eventMulticaster = new AxImageViewerEventMulticaster(this);
                // The interface type tells ConnectionPointCookie which connection point to ask the
                // control for.
                cookie = new ConnectionPointCookie(ocx, eventMulticaster, typeof(SCRIBBLELib._DImageViewerEvents));
            }
            catch (Exception )
            {
            }
        }

        /// <summary>
        /// Disconnect ends the registration so the control stops calling the sink. Any exception,
        /// including the NullReferenceException raised when CreateSink produced no cookie, is
        /// absorbed so AxHost teardown continues.
        /// </summary>
        protected override void DetachSink()
        {
            try
            {
                cookie.Disconnect();
            }
            catch (Exception )
            {
            }
        }

        /// <summary>
        /// AxHost calls this once the COM object exists. GetOcx returns it, and the cast throws
        /// InvalidCastException if the object lacks _DImageViewer. The catch absorbs that, leaving
        /// ocx null, so every public member then reports InvalidActiveXStateException instead of
        /// the cast error.
        /// </summary>
        protected override void AttachInterfaces()
        {
            try
            {
                // CreateSink passes ocx to ConnectionPointCookie, so event hookup depends on this
                // assignment having succeeded first.
                ocx = (SCRIBBLELib._DImageViewer)GetOcx();
            }
            catch (Exception )
            {
            }
        }

        /// <summary>
        /// Passes the caller's sender and arguments to ClickEvent subscribers unchanged; with no
        /// subscribers the null check makes it a no-op. Being internal, it can be called only from
        /// code in this assembly.
        /// </summary>
        internal void RaiseOnClickEvent(object sender, EventArgs e)
        {
            if (ClickEvent != null) 
                ClickEvent(sender, e);
        }

        /// <summary>
        /// Same null-checked forwarding for DblClick.
        /// </summary>
        internal void RaiseOnDblClick(object sender, EventArgs e)
        {
            if (DblClick != null) 
                DblClick(sender, e);
        }

        /// <summary>
        /// Forwards the typed mouse-move argument object unchanged.
        /// </summary>
        internal void RaiseOnMouseMoveEvent(object sender, _DImageViewerEvents_MouseMoveEvent e)
        {
            if (MouseMoveEvent != null) 
                MouseMoveEvent(sender, e);
        }

        /// <summary>
        /// Forwards the typed mouse-down argument object unchanged.
        /// </summary>
        internal void RaiseOnMouseDownEvent(object sender, _DImageViewerEvents_MouseDownEvent e)
        {
            if (MouseDownEvent != null) 
                MouseDownEvent(sender, e);
        }

        /// <summary>
        /// Forwards the typed mouse-up argument object unchanged.
        /// </summary>
        internal void RaiseOnMouseUpEvent(object sender, _DImageViewerEvents_MouseUpEvent e)
        {
            if (MouseUpEvent != null) 
                MouseUpEvent(sender, e);
        }

        /// <summary>
        /// Forwards the typed key-down argument object unchanged.
        /// </summary>
        internal void RaiseOnKeyDownEvent(object sender, _DImageViewerEvents_KeyDownEvent e)
        {
            if (KeyDownEvent != null) 
                KeyDownEvent(sender, e);
        }

        /// <summary>
        /// Forwards the typed key-up argument object unchanged.
        /// </summary>
        internal void RaiseOnKeyUpEvent(object sender, _DImageViewerEvents_KeyUpEvent e)
        {
            if (KeyUpEvent != null) 
                KeyUpEvent(sender, e);
        }

        /// <summary>
        /// Forwards the typed key-press argument object unchanged.
        /// </summary>
        internal void RaiseOnKeyPressEvent(object sender, _DImageViewerEvents_KeyPressEvent e)
        {
            if (KeyPressEvent != null) 
                KeyPressEvent(sender, e);
        }

        /// <summary>
        /// Raises the class's DefaultEvent; the arguments pass through unchanged.
        /// </summary>
        internal void RaiseOnSelectionRectDrawn(object sender, _DImageViewerEvents_SelectionRectDrawnEvent e)
        {
            if (SelectionRectDrawn != null) 
                SelectionRectDrawn(sender, e);
        }

        /// <summary>
        /// Null-checked forwarding; nothing happens when no handler is subscribed.
        /// </summary>
        internal void RaiseOnOCRRecognized(object sender, _DImageViewerEvents_OCRRecognizedEvent e)
        {
            if (OCRRecognized != null) 
                OCRRecognized(sender, e);
        }

        /// <summary>
        /// Null-checked forwarding with the argument object unchanged.
        /// </summary>
        internal void RaiseOnDICOMPlaying(object sender, _DImageViewerEvents_DICOMPlayingEvent e)
        {
            if (DICOMPlaying != null) 
                DICOMPlaying(sender, e);
        }

        /// <summary>
        /// Null-checked forwarding, the last of the event relays.
        /// </summary>
        internal void RaiseOnOCRPDFA(object sender, _DImageViewerEvents_OCRPDFAEvent e)
        {
            if (OCRPDFA != null) 
                OCRPDFA(sender, e);
        }

    }
}
