/*
 * Extension methods on Client that pick out its current and historical health identifiers and
 * reconcile a candidate IndividualHealthIdentifier with them. GetHealthIdentifierChangeStatus
 * classifies the candidate against the client's current identifier. HealthIdentifierUpdateRequired
 * turns that class into a yes/no answer. HealthIdentifierUpdate uses it to decide whether to run
 * the matching-criteria and duplicate checks in HIServiceFormHelper, demote the current record and
 * create a new current ClientHealthIdentifier in the given XPO session. New records are tied to
 * the client only by setting their Client property, and nothing here commits the session.
 */
using DevExpress.XtraEditors;
using DevExpress.Xpo;
using vellaLix.Data;
using System.Collections.Generic;
using System;

namespace vellaLix.UI
{
    static class ClientExtensions
    {
        /// <summary>
        /// Returns the first record flagged IsCurrent, or null when none is; if several were
        /// flagged, the later ones are ignored.
        /// </summary>
        public static ClientHealthIdentifier CurrentHealthIdentifier(this Client client)
        {
            foreach (var current in client.ClientHealthIdentifier)
            {
                if (current.IsCurrent)
                    return current;
            }
            return null;
        }

        /// <summary> Returns all historical Client Health Identifiers  </summary>
        public static List<ClientHealthIdentifier> HistoricalHealthIdentifiers(this Client client)
        {
            var historicals = new List<ClientHealthIdentifier>();

            foreach (var current in client.ClientHealthIdentifier)
            {
                if (!current.IsCurrent)
                    historicals.Add(current);
            }

            return historicals;
        }

        /// <summary> Adds Client Health Identifiers to client collection </summary>
        public static void AddHistoricalHealthIdentifiers(this Client client, Session xpoSession, List<IndividualHealthIdentifier> ihiHistoricals)
        {
            // Each supplied identifier becomes a new non-current record stamped with a fresh GUID
            // and the present local time, not any date carried by the source; an empty list adds
            // nothing.
            foreach (var healthIdentifier in ihiHistoricals)
            {
                var hi = new ClientHealthIdentifier(xpoSession);
                hi.Client = client;
                hi.HealthIdentifierGUID = System.Guid.NewGuid();
                hi.HealthIdentifier = healthIdentifier.ToString();
                hi.NumberStatus = healthIdentifier.NumberStatus;
                hi.RecordStatus = healthIdentifier.RecordStatus;
                hi.AssignmentDate = DateTime.Now;
                hi.IsCurrent = false;
            }
        }

        ///<summary> Calculates health identifier state change </summary>
        private static ClientHealthIdentifierUpdateStatus GetHealthIdentifierChangeStatus(ClientHealthIdentifier xpoCurrentHI, IndividualHealthIdentifier candidateHealthIdentifier)
        {
            // Every null/non-null pairing of the two arguments is handled by one of the branches
            // below, so this default is always overwritten.
            ClientHealthIdentifierUpdateStatus healthIdentifierChange = default(ClientHealthIdentifierUpdateStatus);
            bool returnHealthIdentifier = true;

            // No candidate Health Identifier, client also doesn't have one.
            if (returnHealthIdentifier == (xpoCurrentHI == null & candidateHealthIdentifier == null))
            {
                healthIdentifierChange = ClientHealthIdentifierUpdateStatus.NoHealthIdentifier;
            }

            // No new candidate Health Identifier, current health identifier is removed.
            else if (returnHealthIdentifier == (xpoCurrentHI != null & candidateHealthIdentifier == null))
            {
                healthIdentifierChange = ClientHealthIdentifierUpdateStatus.Removed;
            }

            // Discard the candidate health identifier when it is not verified.
            else if (returnHealthIdentifier == (candidateHealthIdentifier != null && candidateHealthIdentifier.RecordStatus != 2))
            {
                healthIdentifierChange = ClientHealthIdentifierUpdateStatus.DiscardedNotVerified;
            }

            // Register new Health Identifier, client does not have one.
            else if (returnHealthIdentifier == (xpoCurrentHI == null & candidateHealthIdentifier != null))
            {
                healthIdentifierChange = ClientHealthIdentifierUpdateStatus.NewHealthIdentifier;
            }

            // Use current Health Identifier, because it matches.
            else if (returnHealthIdentifier == (xpoCurrentHI != null & candidateHealthIdentifier != null))
            {
                // Whatever candidateHealthIdentifier.Equals reports against the current record
                // decides between Unchanged and a replacement identifier.
                if (candidateHealthIdentifier.Equals(xpoCurrentHI))
                {
                    healthIdentifierChange = ClientHealthIdentifierUpdateStatus.Unchanged;
                }
                else
                {
                    healthIdentifierChange = ClientHealthIdentifierUpdateStatus.NewHealthIdentifier;
                }
            }

            return healthIdentifierChange;
        }

        /// <summary> Determines if an update is required ( called before HealthIdentifierUpdate ) </summary>
        public static bool HealthIdentifierUpdateRequired(this Client client, IndividualHealthIdentifier candidateHealthIdentifier)
        {
            ClientHealthIdentifierUpdateStatus status = GetHealthIdentifierChangeStatus(client.CurrentHealthIdentifier(), candidateHealthIdentifier);
            bool updateRequired = false;

            // DiscardedNotVerified, NoHealthIdentifier and Unchanged all give false, so an
            // unverified candidate alone does not call for an update.
            if (status == ClientHealthIdentifierUpdateStatus.NewHealthIdentifier ||
                status == ClientHealthIdentifierUpdateStatus.NewHealthIdentifierDupliate ||
                status == ClientHealthIdentifierUpdateStatus.Removed)
            {
                updateRequired = true;
            }

            return updateRequired;
        }

        /// <summary> Updates health identifier to xpoClient object </summary>
        public static ClientHealthIdentifierUpdateStatus HealthIdentifierUpdate(this Client client, Session xpoSession, IndividualHealthIdentifier candidateHealthIdentifier, bool displayAlertIfNecessary, System.Action DiscardedHealthIdentifierCallback = null)
        {
            bool updateRequired = true;

            ClientHealthIdentifierUpdateStatus status = GetHealthIdentifierChangeStatus(client.CurrentHealthIdentifier(), candidateHealthIdentifier);

            switch (status)
            {
                case ClientHealthIdentifierUpdateStatus.NoHealthIdentifier:
                case ClientHealthIdentifierUpdateStatus.Unchanged:
                    updateRequired = false;
                    break;

                // The candidate is dropped but updateRequired stays true, so the steps below still
                // clear the current flag and add nothing, leaving the client with no current
                // identifier just as Removed does.
                case ClientHealthIdentifierUpdateStatus.DiscardedNotVerified:
                    candidateHealthIdentifier = null;
                    break;
            }

            // If any other clients have the same matching criteria then reject HI.
            if (updateRequired && candidateHealthIdentifier != null && HIServiceFormHelper.AlertMatchingHICriteria(client, displayAlertIfNecessary))
            {
                updateRequired = false;
                status = ClientHealthIdentifierUpdateStatus.DiscardedMatchingCriteria;

                // Callback to UI to clear text box whilst in edit mode.
                if (DiscardedHealthIdentifierCallback != null)
                    DiscardedHealthIdentifierCallback();
            }

            // If AlertHIDuplicates returns true, the HI already exists in the database.
            if (updateRequired)
            {
                // Check for duplicates (already exists) ( mala fide )
                if (candidateHealthIdentifier != null &&
                HIServiceFormHelper.AlertHIDuplicates(candidateHealthIdentifier.ToString(), client, displayAlertIfNecessary))
                {
                    // A duplicate only changes the returned status; the current record is still
                    // demoted and replaced below.
                    status = ClientHealthIdentifierUpdateStatus.NewHealthIdentifierDupliate;
                }
                // Set current HI to false
                foreach (var currentHiForClient in client.ClientHealthIdentifier)
                {
                    if (currentHiForClient.IsCurrent)
                        currentHiForClient.IsCurrent = false;
                }

                if (candidateHealthIdentifier != null)
                {
                    var candidate = candidateHealthIdentifier;
                    var hi = new ClientHealthIdentifier(xpoSession);
                    hi.Client = client;
                    hi.HealthIdentifierGUID = System.Guid.NewGuid();
                    hi.HealthIdentifier = candidate.ToString();
                    hi.NumberStatus = candidate.NumberStatus;
                    hi.RecordStatus = candidate.RecordStatus;
                    hi.AssignmentDate = DateTime.Now;
                    // Created after the loop, so the new record is the only one flagged current,
                    // which CurrentHealthIdentifier relies on.
                    hi.IsCurrent = true;
                }
            }

            // Callers receive the original classification unless it was changed above to
            // DiscardedMatchingCriteria or NewHealthIdentifierDupliate.
            return status;
        }
    }
}
