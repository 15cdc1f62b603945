/*
 * Decides whether an identifier lookup result needs special handling, carries that handling out,
 * and includes a test hook that fakes lookup results. FudgeForSpecialCaseTesting fires only when
 * the given name is the marker value. It then overwrites the returned identifier according to
 * codes and letters in the family name. CheckForNOCSpecialCases compares the stored identifier
 * with the returned one and yields one NOCSpecialCase. ActionSpecialCase takes such a case and
 * runs the caller's re-verify callback or shows a warning box. The methods share no state.
 */
using System;
using System.Windows.Forms;

namespace vellaLix.UI;

public class HIServiceSpecialCaseManager
{
    /// <summary>
    /// Result of CheckForNOCSpecialCases: None means nothing to do, ReVerifyResolvedIHI runs a
    /// callback in ActionSpecialCase, and each Alert value maps to a warning there.
    /// </summary>
    public enum NOCSpecialCase : int
    {
        None = 0,
        ReVerifyResolvedIHI = 1,
        AlertReVerificationOfResolvedIHIFailed = 2,
        AlertUnverified = 3,
        AlertNumberStatusChanged = 4,
        AlertDeceasedStatusChanged = 5
    }

    /// <summary>
    /// Does nothing unless givenName equals the marker exactly (case-sensitive compare); otherwise
    /// ihiReturned keeps what the caller passed. When it fires, ihiReturned is always replaced,
    /// either by a new identifier or by null.
    /// </summary>
    public static void FudgeForSpecialCaseTesting(string givenName,
        string familyName,
        IndividualHealthIdentifier ihiOriginal,
        ref IndividualHealthIdentifier ihiReturned)
    {
        // Both statuses start at the enum default (numeric 0), and any path that assigns neither
        // passes 0 into the new identifier.
        nehta.mcaR3.ConsumerSearchIHI.IHIStatusType ihiNumberStatus = default;
        nehta.mcaR3.ConsumerSearchIHI.IHIRecordStatusType ihiRecordStatus = default;
        string suppliedIHI = "";

        if (string.Compare(givenName, "NOCSpecialCaseTesting", false) is 0)
        {
            suppliedIHI = "8003608000016311";

            // Reached only when ihiOriginal exists but its text is empty; here family name 17421
            // alone gives a deceased number status, and anything else gives active.
            if (ihiOriginal is not null && string.IsNullOrEmpty(ihiOriginal.ToString()))
            {
                ihiRecordStatus = nehta.mcaR3.ConsumerSearchIHI.IHIRecordStatusType.Verified;
                if (string.Compare(familyName, "17421", false) is 0)
                {
                    ihiNumberStatus = nehta.mcaR3.ConsumerSearchIHI.IHIStatusType.Deceased;
                }
                else
                {
                    ihiNumberStatus = nehta.mcaR3.ConsumerSearchIHI.IHIStatusType.Active;
                }
            }
            else
            {
                // The family name code blocks are separate ifs, so a name holding several codes
                // runs each matching block and the last assignment wins. For example, with
                // ihiOriginal null, "16813-17421" ends as Verified with Deceased.
                if (familyName.Contains("16813"))
                {
                    if (ihiOriginal is not null)
                    {
                        // With NumberStatus 0 the second fixed number is returned. It is Active if
                        // the original already was that number and Resolved otherwise.
                        if (ihiOriginal.NumberStatus is 0)
                        {
                            ihiRecordStatus = nehta.mcaR3.ConsumerSearchIHI.IHIRecordStatusType.Verified;
                            if (string.Compare(ihiOriginal.ToString(), "8003608666682794", false) is 0)
                            {
                                ihiNumberStatus = nehta.mcaR3.ConsumerSearchIHI.IHIStatusType.Active;
                                suppliedIHI = "8003608666682794";
                            }
                            else
                            {
                                ihiNumberStatus = nehta.mcaR3.ConsumerSearchIHI.IHIStatusType.Resolved;
                                suppliedIHI = "8003608666682794";
                            }
                        }
                        else if (ihiOriginal.NumberStatus is 3)
                        {
                            // A letter a gives Unverified with no number, so ihiReturned becomes
                            // null below; without it the result is Verified with the second fixed
                            // number.
                            if (familyName.Contains("a"))
                            {
                                ihiRecordStatus = nehta.mcaR3.ConsumerSearchIHI.IHIRecordStatusType.Unverified;
                                ihiNumberStatus = nehta.mcaR3.ConsumerSearchIHI.IHIStatusType.Active;
                                suppliedIHI = "";
                            }
                            else
                            {
                                ihiRecordStatus = nehta.mcaR3.ConsumerSearchIHI.IHIRecordStatusType.Verified;
                                ihiNumberStatus = nehta.mcaR3.ConsumerSearchIHI.IHIStatusType.Active;
                                suppliedIHI = "8003608666682794";
                            }
                        }
                    }
                    else
                    {
                        ihiRecordStatus = nehta.mcaR3.ConsumerSearchIHI.IHIRecordStatusType.Verified;
                        ihiNumberStatus = nehta.mcaR3.ConsumerSearchIHI.IHIStatusType.Active;
                    }
                }

                if (familyName.Contains("16814"))
                {
                    if (ihiOriginal is not null)
                    {
                        ihiRecordStatus = nehta.mcaR3.ConsumerSearchIHI.IHIRecordStatusType.Unverified;
                        ihiNumberStatus = nehta.mcaR3.ConsumerSearchIHI.IHIStatusType.Active;
                    }
                    else
                    {
                        ihiRecordStatus = nehta.mcaR3.ConsumerSearchIHI.IHIRecordStatusType.Verified;
                        ihiNumberStatus = nehta.mcaR3.ConsumerSearchIHI.IHIStatusType.Active;
                    }
                }

                if (familyName.Contains("16815"))
                {
                    if (ihiOriginal is null)
                    {
                        ihiRecordStatus = nehta.mcaR3.ConsumerSearchIHI.IHIRecordStatusType.Verified;
                        ihiNumberStatus = nehta.mcaR3.ConsumerSearchIHI.IHIStatusType.Active;
                    }
                    else
                    {
                        ihiRecordStatus = nehta.mcaR3.ConsumerSearchIHI.IHIRecordStatusType.Verified;
                        // Only an original NumberStatus of 0 changes the number status here. The
                        // letter checks are independent, so "16815abc" ends as Retired because c
                        // runs last; with no letter, the status keeps its prior value.
                        if (ihiOriginal.NumberStatus is 0)
                        {
                            if (familyName.Contains("a"))
                            {
                                ihiNumberStatus = nehta.mcaR3.ConsumerSearchIHI.IHIStatusType.Deceased;
                            }
                            if (familyName.Contains("b"))
                            {
                                ihiNumberStatus = nehta.mcaR3.ConsumerSearchIHI.IHIStatusType.Expired;
                            }
                            if (familyName.Contains("c"))
                            {
                                ihiNumberStatus = nehta.mcaR3.ConsumerSearchIHI.IHIStatusType.Retired;
                            }
                        }
                    }
                }
                if (familyName.Contains("17421"))
                {
                    if (ihiOriginal is null)
                    {
                        ihiRecordStatus = nehta.mcaR3.ConsumerSearchIHI.IHIRecordStatusType.Verified;
                        ihiNumberStatus = nehta.mcaR3.ConsumerSearchIHI.IHIStatusType.Deceased;
                    }
                    else
                    {
                        ihiRecordStatus = nehta.mcaR3.ConsumerSearchIHI.IHIRecordStatusType.Verified;
                        // Same letter scheme for an original NumberStatus of 1: a gives Active, b
                        // gives Expired, c gives Retired, and later letters override earlier ones.
                        if (ihiOriginal.NumberStatus is 1)
                        {
                            if (familyName.Contains("a"))
                            {
                                ihiNumberStatus = nehta.mcaR3.ConsumerSearchIHI.IHIStatusType.Active;
                            }
                            if (familyName.Contains("b"))
                            {
                                ihiNumberStatus = nehta.mcaR3.ConsumerSearchIHI.IHIStatusType.Expired;
                            }
                            if (familyName.Contains("c"))
                            {
                                ihiNumberStatus = nehta.mcaR3.ConsumerSearchIHI.IHIStatusType.Retired;
                            }
                        }
                    }
                }
            }

            // Only the 16813 letter-a path empties suppliedIHI, so that is the only way
            // ihiReturned comes back null.
            if (string.IsNullOrEmpty(suppliedIHI))
            {
                ihiReturned = null;
            }
            else
            {
                ihiReturned = new IndividualHealthIdentifier(suppliedIHI, (int)ihiNumberStatus, (int)ihiRecordStatus);
            }
        }
    }

    /// <summary>
    /// Every test runs with no early exit, so when several match, the last one in code order
    /// decides. Returns None when ihiOriginal is null or nothing matches. Statuses are compared as
    /// raw integers and identifiers by their ToString text.
    /// </summary>
    public static NOCSpecialCase CheckForNOCSpecialCases(IndividualHealthIdentifier ihiOriginal,
        IndividualHealthIdentifier ihiReturned)
    {
        var sc = NOCSpecialCase.None;

        if (ihiOriginal is not null)
        {
            // A different number came back with RecordStatus 2 and NumberStatus 3, so it needs
            // verifying again, unless a later test overrides this.
            if (ihiReturned is not null && string.Compare(ihiReturned.ToString(), ihiOriginal.ToString(), false) != 0 && ihiReturned.RecordStatus is 2 && ihiReturned.NumberStatus is 3)
            {
                sc = NOCSpecialCase.ReVerifyResolvedIHI;
            }

            // check that we're not attempting to re-verify a resolved IHI that has become invalid
            if (ihiOriginal.RecordStatus is 2 && ihiOriginal.NumberStatus is 3)
            {
                // Overrides any earlier result. Example: an original with 2/3 and a null return
                // give AlertReVerificationOfResolvedIHIFailed.
                if (ihiReturned is null || ihiReturned.RecordStatus != 2)
                {
                    // this is the case where the original IHI resolved OK, but the new one is bad.
                    sc = NOCSpecialCase.AlertReVerificationOfResolvedIHIFailed;
                }
            }

            // check for a demoted status
            if (ihiReturned is not null && ihiOriginal.RecordStatus is 2 && ihiReturned.RecordStatus is 1 && string.Compare(ihiReturned.ToString(), ihiOriginal.ToString(), false) is 0)
            {
                // advise that the record has been unresolved.
                sc = NOCSpecialCase.AlertUnverified;
            }

            // if we have found the person we need to nag if they have changed
            if (ihiReturned is not null && ihiOriginal.RecordStatus is 2 && ihiReturned.RecordStatus is 2 && ihiOriginal.NumberStatus is 0 && ihiOriginal.NumberStatus != ihiReturned.NumberStatus && string.Compare(ihiReturned.ToString(), ihiOriginal.ToString(), false) is 0)
            {
                // Example: same number, both RecordStatus 2, original NumberStatus 0 and returned
                // 1 give AlertNumberStatusChanged. The deceased test below can't also match,
                // because it needs an original NumberStatus of 1.
                sc = NOCSpecialCase.AlertNumberStatusChanged;
            }

            // (if we have found the person we need to nag if they are dead)
            if (ihiReturned is not null && ihiOriginal.NumberStatus is 1 && ihiOriginal.RecordStatus is 2 && ihiReturned.RecordStatus is 2 && ihiOriginal.NumberStatus != ihiReturned.NumberStatus && string.Compare(ihiReturned.ToString(), ihiOriginal.ToString(), false) is 0)
            {
                // Mirror of the previous test for an original NumberStatus of 1: any different
                // returned NumberStatus for the same number raises this alert.
                sc = NOCSpecialCase.AlertDeceasedStatusChanged;
            }
        }
        return sc;
    }

    /// <summary>
    /// ReVerifyResolvedIHI calls the callback and shows nothing. Alert cases build a message and
    /// show it in a modal warning box. None, and alerts whose status filter doesn't match, do
    /// nothing. Any exception, including one from the callback, is rethrown wrapped with the case
    /// name.
    /// </summary>
    public static void ActionSpecialCase(IndividualHealthIdentifier ihi,
        NOCSpecialCase specialCase,
        Action ReVerifyResolvedIHIAction)
    {
        try
        {
            string s = null;
            switch (specialCase)
            {
                case NOCSpecialCase.ReVerifyResolvedIHI:
                    // The callback is invoked only for this case, so it is never touched for any
                    // other case.
                    ReVerifyResolvedIHIAction();
                    break;
                case NOCSpecialCase.AlertReVerificationOfResolvedIHIFailed:
                    s = $"A new health identifier '{ihi}' was returned from the HI service with resolved status. However verification \r\nof this health identifier has subsequently failed. \r\n\r\nThe previous health identifier will be moved to the historical record with status 'Resolved'.";
                    break;
                case NOCSpecialCase.AlertUnverified:
                    s = "The health identifier status has changed to 'Unverified' and will not be saved.";
                    break;
                case NOCSpecialCase.AlertNumberStatusChanged:
                    // The | operators bind tighter than &&, so the null test guards the whole
                    // status check; only NumberStatus 1, 4 or 2 produces a message.
                    if (ihi is not null && ihi.NumberStatus is 1 | ihi.NumberStatus is 4 | ihi.NumberStatus is 2)
                    {
                        // The integer is cast back to IHIStatusType so the text shows the enum
                        // member name.
                        s = $"The health identifier status has changed to '{(nehta.mcaR3.ConsumerSearchIHI.IHIStatusType)ihi.NumberStatus}'.";
                    }

                    break;
                case NOCSpecialCase.AlertDeceasedStatusChanged:
                    // Same filter for the deceased case, accepting NumberStatus 0, 4 or 2.
                    if (ihi is not null && ihi.NumberStatus is 0 | ihi.NumberStatus is 4 | ihi.NumberStatus is 2)
                    {
                        s = $"The health identifier status has changed to '{(nehta.mcaR3.ConsumerSearchIHI.IHIStatusType)ihi.NumberStatus}'.";
                    }

                    break;
            }

            if (!string.IsNullOrEmpty(s))
            {
                DevExpress.XtraEditors.XtraMessageBox.Show(s, "HI Service Alert", MessageBoxButtons.OK, MessageBoxIcon.Warning);
            }
        }
        catch (Exception ex)
        {
            throw new Exception($"Could not execute special case {specialCase}", ex);
        }
    }
}
