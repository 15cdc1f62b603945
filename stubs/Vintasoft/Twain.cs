// Stand-in for Vintasoft.Twain (VintaSoft TWAIN scanning SDK; the scanner is a device).
// There is no TWAIN data source on this machine: the device manager opens, finds no scanner,
// and selecting or using one fails with a TwainException saying so, which the callers show.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.IO;

namespace Vintasoft.Twain
{
    public enum DebugLevel { None, Error, Warning, Info, Verbose }
    public enum DeviceManagerState { Closed, Opened }
    public enum DeviceState { Closed, Opened, Enabled, TransferReady, Transferring }
    public enum PdfImageCompression { Auto, None, LosslessFlate, Jpeg, Ccitt4, Jbig2, Lzw, Zip }

    public class TwainException : Exception
    {
        public TwainException(string message) : base(message) { }
    }

    public class TwainInvalidStateException : TwainException
    {
        public TwainInvalidStateException(string message) : base(message) { }
    }

    /// <summary>Licence registration and the SDK's own log.</summary>
    public static class TwainEnvironment
    {
        private static string _logFile;
        public static DebugLevel DebugLevel { get; set; }
        public static void Register(string user, string email, string registrationCode) { }

        /// <summary>Logs to the file; an IOException if logging is already on.</summary>
        public static void EnableDebugging(string logFile)
        {
            if (_logFile != null) throw new IOException("Debugging is already enabled.");
            _logFile = logFile;
            Log("TWAIN debugging enabled");
        }

        internal static void Log(string message)
        {
            if (_logFile == null) return;
            try { File.AppendAllText(_logFile, DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss ") + message + Environment.NewLine); }
            catch (IOException) { }
        }
    }

    public class DeviceManager
    {
        public DeviceManager(object owner) { Devices = new DeviceCollection(this); }

        public DeviceManagerState State { get; private set; } = DeviceManagerState.Closed;
        /// <summary>No TWAIN source manager is installed here.</summary>
        public bool IsTwainAvailable => false;
        public bool IsTwain2Compatible { get; set; } = true;
        public DeviceCollection Devices { get; }

        /// <summary>Opens the source manager and looks for scanners: none are found.</summary>
        public void Open()
        {
            State = DeviceManagerState.Opened;
            TwainEnvironment.Log("Device manager opened: 0 devices found");
        }

        public void Close() { State = DeviceManagerState.Closed; }
    }

    public class DeviceCollection : List<Device>
    {
        private readonly DeviceManager _manager;
        internal DeviceCollection(DeviceManager manager) { _manager = manager; }

        public int CurrentIndex { get; set; } = -1;

        public Device Current
        {
            get
            {
                if (_manager.State != DeviceManagerState.Opened) throw new TwainInvalidStateException("The device manager is not open.");
                return CurrentIndex >= 0 && CurrentIndex < Count ? this[CurrentIndex] : null;
            }
        }

        /// <summary>Lets the user pick a scanner; with none found, fails saying so.</summary>
        public bool Select()
        {
            if (_manager.State != DeviceManagerState.Opened) throw new TwainInvalidStateException("The device manager is not open.");
            if (Count == 0) throw new TwainException("No TWAIN scanner was found on this computer.");
            CurrentIndex = 0;
            return true;
        }
    }

    public class DeviceInfo
    {
        public string ProductName { get; internal set; } = "";
        public string Manufacturer { get; internal set; } = "";
    }

    public class ImageAcquiredEventArgs : EventArgs { }

    public class ScanFailedEventArgs : EventArgs
    {
        public ScanFailedEventArgs(string errorString) { ErrorString = errorString; }
        public string ErrorString { get; }
    }

    public class PdfDocumentInfo
    {
        public string Author { get; set; }
        public string Title { get; set; }
        public string Creator { get; set; }
        public DateTime CreationDate { get; set; }
        public DateTime ModificationDate { get; set; }
    }

    public class AcquiredImage
    {
        private readonly Bitmap _bitmap;
        internal AcquiredImage(Bitmap bitmap) { _bitmap = bitmap; }
        public void Save(string fileName) => _bitmap.Save(fileName);
    }

    public class AcquiredImageCollection : List<AcquiredImage>
    {
        public new int Capacity { get; set; }
        public bool AutoClean { get; set; }
        public bool PdfMultiPage { get; set; }
        public PdfImageCompression PdfImageCompression { get; set; }
        public PdfDocumentInfo PdfDocumentInfo { get; } = new PdfDocumentInfo();
    }

    /// <summary>A scanner. None exists here, so one is never handed out; its members keep the TWAIN states.</summary>
    public partial class Device
    {
        public DeviceInfo Info { get; } = new DeviceInfo();
        public DeviceState State { get; private set; } = DeviceState.Closed;
        public AcquiredImageCollection AcquiredImages { get; } = new AcquiredImageCollection();

        public event EventHandler<ImageAcquiredEventArgs> ImageAcquired;
        public event EventHandler ScanCompleted;
        public event EventHandler UserInterfaceClosed;
        public event EventHandler ScanCanceled;
        public event EventHandler<ScanFailedEventArgs> ScanFailed;

        public void Open() { State = DeviceState.Opened; }
        public void Close() { State = DeviceState.Closed; }
        public void Disable() { if (State > DeviceState.Opened) State = DeviceState.Opened; }

        /// <summary>The scanner is not there: the scan fails and ScanFailed says so.</summary>
        public void Acquire()
        {
            if (State == DeviceState.Closed) throw new TwainInvalidStateException("The device is not open.");
            ScanFailed?.Invoke(this, new ScanFailedEventArgs("The scanner " + Info.ProductName + " is not available."));
        }
    }
}
