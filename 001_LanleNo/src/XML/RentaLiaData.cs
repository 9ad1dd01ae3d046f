using System;
using System.Collections;
using System.Globalization;
using System.Text;
using System.Xml;
using XMLData;

namespace LanleNo.XML
{
    /// <summary>
    /// The contact: everything kept in one contact file (.fxc), the customer, the ROI and COO
    /// figures, the feasibility study and the proposal, with the file's save and email history.
    /// </summary>
    public class RentaLiaData : BaseXMLData
    {
        public RentaLiaCustomer customer;
        public RentaLiaROI roi;
        public RentaLiaCOO coo;
        public RentaLiaModelData feasibility;
        public RentaLiaProposal proposal;

        public string Salesman = "";
        public DateTime Modified;
        public DateTime Emailed;
        /// <summary>
        /// The version of the contact sent by email; a save after an email starts the next one.
        /// </summary>
        public int UpdateID;
        public bool EmailedThisVersion;

        public RentaLiaData()
        {
            // Dates are written and read in one culture so a file opens on any machine.
            culture = new CultureInfo("en-US");
            customer = new RentaLiaCustomer();
            roi = new RentaLiaROI();
            coo = new RentaLiaCOO();
            feasibility = new RentaLiaModelData();
            proposal = new RentaLiaProposal();
            ClearData();
        }

        /// <summary>
        /// The customer's fleet size, kept in the project.
        /// </summary>
        public int NumVehicles
        {
            get { return customer.Project.NumVehicles; }
            set { customer.Project.NumVehicles = value; }
        }

        /// <summary>
        /// Empties every part for a new contact; the salesman stays.
        /// </summary>
        public override void ClearData()
        {
            customer.ClearData();
            roi.ClearData();
            coo.ClearData();
            feasibility.ClearData();
            proposal.ClearData();
            Modified = DateTime.MinValue;
            Emailed = DateTime.MinValue;
            UpdateID = 0;
            EmailedThisVersion = false;
        }

        /// <summary>
        /// The financial pages of the reports: -1 for the contact's own figures, then the index of
        /// each vehicle in use that has its own financials.
        /// </summary>
        public Queue FinancialPages()
        {
            Queue pages = new Queue();
            pages.Enqueue(-1);
            for (int i = 0; i < feasibility.VehicleCount; i++)
            {
                if (feasibility.vehicleData[i].InUse && feasibility.vehicleData[i].UseCustomFinancial)
                    pages.Enqueue(i);
            }
            return pages;
        }

        /// <summary>
        /// Reads a contact file; false when the file cannot be read or parsed.
        /// </summary>
        public bool LoadData(string fileName)
        {
            try
            {
                XmlDocument doc = new XmlDocument();
                doc.Load(fileName);
                ClearData();
                return LoadData(doc.DocumentElement);
            }
            catch (Exception)
            {
                return false;
            }
        }

        public override bool LoadData(XmlNode docNode)
        {
            foreach (XmlNode node in docNode.ChildNodes)
            {
                if (node.NodeType != XmlNodeType.Element) continue;
                switch (node.Name)
                {
                    case "Salesman":
                        Salesman = node.InnerText;
                        break;
                    case "Modified":
                        Modified = DateTime.Parse(node.InnerText, culture);
                        break;
                    case "Emailed":
                        Emailed = DateTime.Parse(node.InnerText, culture);
                        break;
                    case "UpdateID":
                        UpdateID = int.Parse(node.InnerText);
                        break;
                    case "EmailedThisVersion":
                        EmailedThisVersion = bool.Parse(node.InnerText);
                        break;
                    case "customer":
                        customer.LoadData(node);
                        break;
                    case "roi":
                        roi.LoadData(node);
                        break;
                    case "coo":
                        coo.LoadData(node);
                        break;
                    case "feasibility":
                        feasibility.LoadData(node);
                        break;
                }
            }
            return true;
        }

        /// <summary>
        /// Writes the whole contact to a file; false when the file cannot be written.
        /// </summary>
        public bool SaveData(string fileName)
        {
            if (EmailedThisVersion)
            {
                UpdateID++;
                EmailedThisVersion = false;
            }
            try
            {
                XmlTextWriter tw = new XmlTextWriter(fileName, Encoding.UTF8);
                tw.Formatting = Formatting.Indented;
                tw.WriteStartDocument();
                SaveData(tw);
                tw.WriteEndDocument();
                tw.Close();
                return true;
            }
            catch (Exception)
            {
                return false;
            }
        }

        public override bool SaveData(XmlTextWriter tw)
        {
            tw.WriteStartElement("contact");
            WriteElem(tw, "Salesman", Salesman);
            WriteElem(tw, "Modified", Modified);
            WriteElem(tw, "Emailed", Emailed);
            WriteElem(tw, "UpdateID", UpdateID);
            WriteElem(tw, "EmailedThisVersion", EmailedThisVersion);
            customer.SaveData(tw);
            roi.SaveData(tw);
            coo.SaveData(tw);
            feasibility.SaveData(tw);
            tw.WriteFullEndElement();
            return true;
        }

        /// <summary>
        /// The last save and email dates recorded in a contact file.
        /// </summary>
        public void GetProjectHistory(string fileName, out DateTime LastSaved, out DateTime LastEmailed)
        {
            XmlDocument doc = new XmlDocument();
            doc.Load(fileName);
            LastSaved = ReadDate(doc, "Modified");
            LastEmailed = ReadDate(doc, "Emailed");
        }

        /// <summary>
        /// Records in a contact file the date it was emailed.
        /// </summary>
        public void UpdateProjectEmailDate(string fileName, DateTime date)
        {
            XmlDocument doc = new XmlDocument();
            doc.Load(fileName);
            XmlNode node = doc.DocumentElement["Emailed"];
            if (node == null) node = doc.DocumentElement.PrependChild(doc.CreateElement("Emailed"));
            node.InnerText = date.ToString("g", culture);
            doc.Save(fileName);
        }

        private DateTime ReadDate(XmlDocument doc, string name)
        {
            XmlNode node = doc.DocumentElement[name];
            return node == null ? DateTime.MinValue : DateTime.Parse(node.InnerText, culture);
        }
    }
}
