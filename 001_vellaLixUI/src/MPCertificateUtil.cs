/*
 * Finds, checks, installs, removes and displays certificates in the current user's My store,
 * always locating them by thumbprint. The other methods go through GetCertificateByThumbprint, and
 * InstallCertificate consults HasCertificate so a certificate already present isn't added again.
 */
using System;
using System.IO;
using System.Security.Cryptography.X509Certificates;
using Nehta.VendorLibrary.Common;

namespace vellaLix.UI;

public class MPCertificateUtil
{
    /// <summary>
    /// Returns a new, unopened store on each access; each writing method opens it read-write and
    /// closes it itself.
    /// </summary>
    private static X509Store CreateMyStore =>
        new(StoreName.My,
            StoreLocation.CurrentUser);

    public static X509Certificate2 GetCertificateByThumbprint(string Thumbprint)
    {
        X509Store store = CreateMyStore;
        // The store's Name string is parsed back to the StoreName enum because the helper takes
        // the enum, not the store.
        var storeName = (StoreName)Enum.Parse(typeof(StoreName), store.Name);
        return X509CertificateUtil.GetCertificate(Thumbprint,
            X509FindType.FindByThumbprint,
            storeName,
            store.Location,
            false);
    }

    public static bool HasCertificate(string Thumbprint)
    {
        bool functionReturnValue;
        try
        {
            // Any exception during lookup counts as not found, so this never throws.
            functionReturnValue = GetCertificateByThumbprint(Thumbprint) is not null;
        }
        catch (Exception)
        {
            functionReturnValue = false;
        }

        return functionReturnValue;
    }

    public static void RemoveCertificate(string Thumbprint)
    {
        try
        {
            X509Certificate2 theCert = GetCertificateByThumbprint(Thumbprint);
            X509Store mystore = CreateMyStore;
            mystore.Open(OpenFlags.ReadWrite);
            mystore.Remove(theCert);
            mystore.Close();
        }
        catch (Exception ex)
        {
            throw new Exception("Could not remove certificate", ex);
        }
    }

    public static X509Certificate2 InstallCertificate(FileInfo Path, string PassCode)
    {
        X509Certificate2 cert = null;
        try
        {
            // PersistKeySet keeps the private key stored after the object is released. The
            // certificate is returned whether it was added here or was already present.
            cert = new X509Certificate2(Path.FullName, PassCode, X509KeyStorageFlags.PersistKeySet);
            if (!HasCertificate(cert.Thumbprint))
            {
                X509Store store = CreateMyStore;
                store.Open(OpenFlags.ReadWrite);
                store.Add(cert);
                store.Close();
            }
        }
        catch (Exception)
        {
            throw;
        }

        return cert;
    }

    public static void ViewCertificate(string thumbprint)
    {
        X509Certificate2UI.DisplayCertificate(GetCertificateByThumbprint(thumbprint));
    }
}
