/*
 * Holds the HI service connection and product settings as one shared instance, filled from
 * database options on the first Instance() call. Each value comes from Config.getDBOptionValue
 * with an empty default, except MaxLengthClientName, which is fixed at 40. The properties are
 * settable, so a change made by one caller is seen by every later caller of Instance().
 */
using System;
using CalteBex;

namespace vellaLix.UI;

public class MPHIServiceDefaultSettings : IHIServiceSettings
{
    private static MPHIServiceDefaultSettings _instance;
    private string _HealthIdentifierQualifier;
    private string _HPIIQualifier;
    private string _HPIOQualifier;
    private string _ProductName;
    private string _ProductPlatform;
    private string _ProductVersion;
    private Uri _ServiceAddress;
    private string _VendorID;
    private string _VendorQualifier;
    private int _MaxRequestsBatchSync;
    private int _MaxLengthClientName;

    /// <summary>
    /// Created lazily; if the constructor throws, _instance stays null and the next call tries
    /// again.
    /// </summary>
    public static MPHIServiceDefaultSettings Instance()
    {
        if (_instance is null)
        {
            _instance = new MPHIServiceDefaultSettings();
        }

        return _instance;
    }

    /// <summary>
    /// Protected, so outside code gets the settings through Instance() or a subclass.
    /// </summary>
    protected MPHIServiceDefaultSettings()
    {
        HealthIdentifierQualifier = Config.getDBOptionValue("HIService_HIQualifier", "").ToString();
        HPIIQualifier = Config.getDBOptionValue("HIService_HPIIQualifier", "").ToString();
        HPIOQualifier = Config.getDBOptionValue("HIService_HPIOQualifier", "").ToString();
        VendorQualifier = Config.getDBOptionValue("HIService_VendorQualifier", "").ToString();
        VendorID = Config.getDBOptionValue("HIService_VendorID", "").ToString();
        ProductPlatform = Config.getDBOptionValue("HIService_ProductPlatform", "").ToString();
        ProductName = Config.getDBOptionValue("HIService_ProductName", "").ToString();
        ProductVersion = Config.getDBOptionValue("HIService_ProductVersion", "").ToString();
        // An unset option yields an empty string, which the Uri constructor rejects with
        // UriFormatException, failing construction. int.Parse on the batch option below fails the
        // same way on empty text.
        ServiceAddress = new Uri(Config.getDBOptionValue("HIService_ServiceAddress", "").ToString());
        MaxRequestsBatchSync = int.Parse(Config.getDBOptionValue("HIService_MaxRequestsBatchSync", ""));
        // Not read from the database; stays 40 unless a caller sets it.
        MaxLengthClientName = 40;
    }

    public string HealthIdentifierQualifier
    {
        get => _HealthIdentifierQualifier;
        set => _HealthIdentifierQualifier = value;
    }

    public string HPIIQualifier
    {
        get => _HPIIQualifier;
        set => _HPIIQualifier = value;
    }

    public string HPIOQualifier
    {
        get => _HPIOQualifier;
        set => _HPIOQualifier = value;
    }

    public string ProductName
    {
        get => _ProductName;
        set => _ProductName = value;
    }

    public string ProductPlatform
    {
        get => _ProductPlatform;
        set => _ProductPlatform = value;
    }

    public string ProductVersion
    {
        get => _ProductVersion;
        set => _ProductVersion = value;
    }

    public Uri ServiceAddress
    {
        get => _ServiceAddress;
        set => _ServiceAddress = value;
    }

    public string VendorID
    {
        get => _VendorID;
        set => _VendorID = value;
    }

    public string VendorQualifier
    {
        get => _VendorQualifier;
        set => _VendorQualifier = value;
    }

    public int MaxRequestsBatchSync
    {
        get => _MaxRequestsBatchSync;
        set => _MaxRequestsBatchSync = value;
    }

    public int MaxLengthClientName
    {
        get => _MaxLengthClientName;
        set => _MaxLengthClientName = value;
    }
}
