/*
 * Shows a client's health identifier history in a modal dialog. Display copies each of the
 * client's ClientHealthIdentifier records into a private row type and binds that list to the grid
 * set up in the designer part of this class. It then fits the column widths and blocks in
 * ShowDialog until the user closes the form.
 */
using System;
using System.Collections.Generic;
using vellaLix.Data;

namespace vellaLix.UI
{
    public partial class ClientHealthIdentifiersForm
    {
        public void Display(Client client)
        {
            this.Text = string.Concat("Health Identifiers for client '", client.FullName, "'");

            List<HistoricalHealthIdentifier> _healthIdentifierHistory = new List<HistoricalHealthIdentifier>();
            // One row is added per record. The grid's descending sort on AssignmentDate, set in
            // the designer, decides which row is shown first.
            foreach (vellaLix.Data.ClientHealthIdentifier myHI in client.ClientHealthIdentifier)
            {
                var _hi = new HistoricalHealthIdentifier();
                _hi.HealthIdentifer = myHI.HealthIdentifier;
                // Both status values are turned into text with ToString, so the grid shows strings
                // rather than the original values.
                _hi.NumberStatus = myHI.NumberStatus.ToString();
                _hi.RecordStatus = myHI.RecordStatus.ToString();
                _hi.AssignmentDate = myHI.AssignmentDate;
                _hi.Current = myHI.IsCurrent;
                _healthIdentifierHistory.Add(_hi);
            }

            var _gridControl = GridHistoricalHealthIdentifiers;
            // An empty DataMember makes the grid bind to the list itself.
            _gridControl.DataMember = "";

            _gridControl.DataSource = _healthIdentifierHistory;
            GridView1.BestFitColumns();

            this.ShowDialog();
        }
        
        /// <summary>
        /// Property names here must equal the FieldName values of the designer's columns, including
        /// the spelling HealthIdentifer, or those columns stay empty.
        /// </summary>
        private class HistoricalHealthIdentifier
        {
            private string _HealthIdentifer;
            public string HealthIdentifer
            {
                get { return _HealthIdentifer; }
                set { _HealthIdentifer = value; }
            }

            private string _NumberStatus;
            public string NumberStatus
            {
                get { return _NumberStatus; }
                set { _NumberStatus = value; }
            }

            private string _RecordStatus;
            public string RecordStatus
            {
                get { return _RecordStatus; }
                set { _RecordStatus = value; }
            }

            private DateTime _AssignmentDate;
            public DateTime AssignmentDate
            {
                get { return _AssignmentDate; }
                set { _AssignmentDate = value; }
            }

            private bool _Current;
            public bool Current
            {
                get { return _Current; }
                set { _Current = value; }
            }

        }


    }
}
