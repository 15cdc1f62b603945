// Stand-in for Vintasoft.Twain.Device's ShowUI and CancelTransfer.
using System;

namespace Vintasoft.Twain
{
    public partial class Device
    {
        /// <summary>Whether Acquire shows the scanner's own dialog.</summary>
        public bool ShowUI { get; set; }

        /// <summary>Stops a transfer under way: the device goes back to enabled and ScanCanceled says so.</summary>
        public void CancelTransfer()
        {
            if (State != DeviceState.Transferring && State != DeviceState.TransferReady) return;
            State = DeviceState.Enabled;
            ScanCanceled?.Invoke(this, EventArgs.Empty);
        }
    }
}
