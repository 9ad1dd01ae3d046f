/*
 * Lays out a landscape, multi-section proposal report in one of two ways: it can write straight
 * into a PDF document, or it can go through a PrintDocument whose print events drive the paging.
 * Each page comes from one pass through a section state machine (title, recommendation, financial,
 * notes, feasibility). CurrentSection and CurrentNoteSection carry the position from one pass to
 * the next, and every pass ends with PrintFooter and a PageNumber increment. Separate sub-printers
 * draw the recommendation, ROI or COO, and feasibility pages; before each use they are handed this
 * printer's graphics and PDF document. LoadData must run before the first page so that the fonts
 * and the page total exist, and ClearData releases them afterwards.
 */
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Printing;

using C1.C1Pdf;
using XMLData;
using XMLData.XMLCUSTOMER;

using LanleNo;
using LanleNo.XML;
using LanleNo.User_Classes;

namespace LanleNo
{
    /// <summary>
    /// Holds the page-sequencing state, six fonts built in LoadData and four sub-printers, and
    /// produces one page of the proposal per PrintPages call in either output mode.
    /// </summary>
    public class ProposalPrinter : PrinterBase
    {
        /// <summary>
        /// Top-level page order. PrintPages moves Title to Recommendation to Financial to
        /// Feasibility. ReportComplete is set to 100, outside that run of values, so the switch
        /// default handles it along with Feasibility and None.
        /// </summary>
        private enum REPORTSECTION
        {
            None,
            Title,
            Recommendation,
            Financial,
            Notes,
            Feasibility,
            ReportComplete = 100
        }

        /// <summary>
        /// Order in which note blocks are measured and drawn. It runs through the five customer
        /// notes, then either the five COO notes (infrastructure scenarios) or the seven ROI notes.
        /// Both branches end at NoteComplete.
        /// </summary>
        private enum NOTESECTION
        {
            None,
            CustCompany,
            CustProject,
            CustPrimaryContact,
            CustContact2,
            CustContact3,
            COOOwnership,
            COOEnergy,
            COOMaintenance,
            COOProductivity,
            COOSafety,
            ROIProductivity,
            ROILabor,
            ROIFacility,
            ROIMaintenance,
            ROISafety,
            ROIInventory,
            ROIInvestment,
            NoteComplete
        }

        /// <summary>
        /// Keeps its value between page calls, so it records which section the next page belongs
        /// to. InitProposal and the PDF Print path reset it to Title.
        /// </summary>
        REPORTSECTION CurrentSection = REPORTSECTION.None;
        /// <summary>
        /// Next note block to lay out. CheckExtraNotePages walks it through the notes and then sets
        /// it back to CustCompany, so PrintNotes starts from the first block.
        /// </summary>
        NOTESECTION CurrentNoteSection = NOTESECTION.None;

        PrintDocument completeReportDoc = null;
        FeasibilityPrinter feasibilityReportPrinter = null;

        /// <summary>
        /// Page coordinates for PDF mode; PrintPages() restores these same values on every PDF
        /// page. In printer mode they are replaced on each page from the event's MarginBounds and
        /// PageBounds.
        /// </summary>
        int LeftMargin = 40;
        int RightMargin = 1060;
        int TopMargin = 110;
        int BottomMargin = 740;
        int BottomOfPage = 850;

        /// <summary>
        /// Customer and project names shown on the title page, the notes heading and the footer.
        /// </summary>
        string customerName;
        string projectName;
        CustCompany companyDetail;

        /// <summary>
        /// The fonts are null until LoadData creates them and become null again after ClearData
        /// disposes them. Every drawing and measuring method depends on LoadData having run first.
        /// </summary>
        Font tahoma8pt;
        Font tahoma10pt;
        Font tahomaBold10pt;
        Font tahoma12pt;
        Font tahomaBold14pt;
        Font tahoma20pt;

        ROIPrinter summaryReportPrinter;
        RecommendationPrinter recommendationReportPrinter;
        COOPrinter cooReportPrinter;
        /// <summary>
        /// Footer page counter; it goes up once per PrintPages call, whatever that call drew.
        /// </summary>
        int PageNumber;
        /// <summary>
        /// Page total computed in LoadData and raised by CheckExtraNotePages on the title pass.
        /// </summary>
        int NoOfPages;
        StringFormat Centred;
        /// <summary>
        /// Cleared on the first feasibility page, so vehicles are handed to the feasibility printer
        /// only once per instance.
        /// </summary>
        bool FirstFeasibilityPrint = true;

        public string CustomerName
        {
            get { return customerName; }
            set { customerName = value; }
        }

        public string ProjectName
        {
            get { return projectName; }
            set { projectName = value; }
        }

        /// <summary>
        /// PrintTitlePage reads its Address fields, so it must be assigned before the title page is
        /// drawn.
        /// </summary>
        public CustCompany CompanyDetail
        {
            get { return companyDetail; }
            set { companyDetail = value; }
        }

        public PrintDocument CompleteReportDoc
        {
            get { return completeReportDoc; }
        }

        /// <summary>
        /// Preview is set before InitProposal runs so the sub-printers copy the preview flag. The
        /// other constructor leaves Preview at whatever the base class holds.
        /// </summary>
        public ProposalPrinter(bool ToPDF, MainForm MF, bool preview)
        {
            Preview = preview;
            InitProposal(ToPDF, MF);
        }

        public ProposalPrinter(bool ToPDF, MainForm MF)
        {
            InitProposal(ToPDF, MF);
        }

        private void InitProposal(bool ToPDF, MainForm MF)
        {
            InitBase();

            // Puts both state machines at their first entry; the PDF Print path does the same
            // again at the start of each run.
            CurrentSection = REPORTSECTION.Title;
            CurrentNoteSection = NOTESECTION.CustCompany;

            topdf = ToPDF;
            mf = MF;

            // For PDF output, set document metadata and a landscape page. For printer output, wire
            // BeginPrint to LoadData, PrintPage to the page handler and EndPrint to ClearData.
            if (topdf)
            {
                DoNotSave = true;

                // only set the PDF file properties if we are printing to PDF - otherwise PrintDocument will be null
                PdfDoc.DocumentInfo.Author = "Contoso Power Technologies, Inc.";
                PdfDoc.DocumentInfo.Creator = "Contoso Sales Support Software";
                PdfDoc.DocumentInfo.Title = "Charger Recommendation";
                PdfDoc.DocumentInfo.Subject = "Proposal";
                PdfDoc.Landscape = true;

                // transPoint holds one scale factor per axis: the PDF page rectangle's width
                // divided by PgWidth, and its height divided by PgHeight.
                RectangleF rect = PdfDoc.PageRectangle;
                transPoint = new PointF(rect.Width / PgWidth, rect.Height / PgHeight);
            }
            else
            {
                PrintDoc.BeginPrint += new PrintEventHandler(this.BeginReportPrinting);
                PrintDoc.PrintPage += new PrintPageEventHandler(this.PrintPages);
                PrintDoc.EndPrint += new PrintEventHandler(this.EndReportPrinting);
                PrintDoc.DocumentName = "Proposal";
                PrintDoc.DefaultPageSettings.Landscape = true;
            }

            // Each sub-printer is built for the same output mode and gets DoNotSave whenever
            // output goes to PDF or to preview. Which of the two checks sets the flag makes no
            // difference.
            summaryReportPrinter = new ROIPrinter(topdf);
            summaryReportPrinter.mf = mf;
            summaryReportPrinter.Preview = Preview;
            if (topdf)
                summaryReportPrinter.DoNotSave = true;
            if (Preview)
                summaryReportPrinter.DoNotSave = true;

            cooReportPrinter = new COOPrinter(topdf);
            cooReportPrinter.mf = mf;
            cooReportPrinter.Preview = Preview;
            if (topdf)
                cooReportPrinter.DoNotSave = true;
            if (Preview)
                cooReportPrinter.DoNotSave = true;

            // FeasibilityPrinter receives the main form both through its constructor and through
            // the mf field.
            feasibilityReportPrinter = new FeasibilityPrinter(topdf, mf);
            feasibilityReportPrinter.mf = mf;
            feasibilityReportPrinter.Preview = Preview;
            if (Preview)
                feasibilityReportPrinter.DoNotSave = true;
            if (topdf)
                feasibilityReportPrinter.DoNotSave = true;

            recommendationReportPrinter = new RecommendationPrinter(topdf);
            recommendationReportPrinter.mf = mf;
            recommendationReportPrinter.Preview = Preview;
            if (Preview)
                recommendationReportPrinter.DoNotSave = true;
            if (topdf)
                recommendationReportPrinter.DoNotSave = true;

            // Shared centre alignment for the title text, the notes heading and the footer.
            Centred = new StringFormat();
            Centred.Alignment = StringAlignment.Center;

            // Stays false until LoadData marks printing as active.
            currentlyPrinting = false;
        }


        public bool Print()
        {
            // PDF path: PrintPages is called in a loop until it reports no more pages, with
            // PdfDoc.NewPage between pages. This path does not call LoadData, so LoadData must
            // already have run or the fonts are null.
            if (PrintToPDF)
            {
                errormessage = "";

                bool moreToPrint = true;

                // Restarts page numbering and both state machines, so repeated Print calls on one
                // instance begin at the title page again.
                PageNumber = 1;
                CurrentSection = REPORTSECTION.Title;
                CurrentNoteSection = NOTESECTION.CustCompany;
                while (moreToPrint)
                {
                    moreToPrint = PrintPages();

                    if (moreToPrint)
                        PdfDoc.NewPage();
                }
                // print the pages to a PDF file:
                try
                {
                    // If the save throws, the exception text goes into errormessage and false is
                    // returned; the pages drawn into PdfDoc are left unsaved.
                    PdfDoc.Save(filename);
                }
                catch (Exception ex)
                {
                    errormessage = ex.Message;
                    return false;
                }
            }
            else
            {
                // Printer path: PrintDoc raises BeginPrint, then PrintPage for each page, then
                // EndPrint. These call LoadData, the page handler and ClearData. True is returned
                // whenever Print returns without throwing.
                PrintDoc.Print();
            }
            return true;
        }

        // Print Initialization occurs as the first print event 
        //  (or preview if printing is disabled)
        private void BeginReportPrinting(object sender, PrintEventArgs e)
        {
            // Creates the fonts and the page total before the first PrintPage event needs them.
            LoadData();
        }

        // Pre-loading the PDF Doc happens before the Report is printed to PDF,
        //  as opposed to Printing which prints/PreviewDialog(shows) the report AFTER LoadData()
        public override void LoadData()
        {
            // Marks printing as active; ClearData clears the flag once the fonts are disposed.
            currentlyPrinting = true;

            tahoma8pt = new Font("Tahoma", 8);
            tahoma10pt = new Font("Tahoma", 10);
            tahomaBold10pt = new Font("Tahoma", 10, FontStyle.Bold);
            tahoma12pt = new Font("Tahoma", 12);
            tahomaBold14pt = new Font("Tahoma", 14, FontStyle.Bold);
            tahoma20pt = new Font("Tahoma", 20);

            // get the total number of vehicles, including any with custom shift data
            // have to add this number to the actual number of pages to be printed
            PageNumber = 1;
            // Counts one page per in-use vehicle, plus one more for each of those with custom
            // shift data. Null slots in the vehicle array are skipped.
            int VehPages = 0;
            int ExtraShiftPages = 0;
            // This local shadows the mf field and is fetched through MainForm.getMainForm, like
            // the other data-reading methods do.
            MainForm mf = MainForm.getMainForm();
            VehicleData[] vehs = mf.contact.feasibility.vehicleData;
            foreach (VehicleData veh in vehs)
            {
                if(veh != null)
                    if (veh.InUse)
                    {
                        VehPages++;
                        if (veh.UseCustomShift)
                            ExtraShiftPages++;
                    }
            }
            // Adds three fixed pages and one per financial page. For example, 4 in-use vehicles, 1
            // with a custom shift and 2 financial pages give 4 + 1 + 3 + 2 = 10. Extra note pages
            // are added later, on the title pass.
            NoOfPages = VehPages + ExtraShiftPages + 3 + mf.contact.FinancialPages().Count;
        }


        // Cleanup after the Printing (or Report Preview) is completed.
        //  If the Print job is canceled, the Cancel processing will 
        //  automatically cleanup the LoadData memory.
        private void EndReportPrinting(object sender, PrintEventArgs e)
        {
            // Releases the fonts and the sub-printer data once PrintDoc finishes its last page.
            ClearData();
        }

        // release the fonts and clear the data of the sub-reports
        public override void ClearData()
        {
            // Any exception while disposing is swallowed, such as a NullReferenceException when
            // LoadData never ran. When that happens, the fonts after the failing one stay
            // undisposed and currentlyPrinting keeps its old value.
            try
            {
                tahoma8pt.Dispose();
                tahoma8pt = null;
                tahoma10pt.Dispose();
                tahoma10pt = null;
                tahomaBold10pt.Dispose();
                tahomaBold10pt = null;
                tahoma12pt.Dispose();
                tahoma12pt = null;
                tahomaBold14pt.Dispose();
                tahomaBold14pt = null;
                tahoma20pt.Dispose();
                tahoma20pt = null;

                currentlyPrinting = false;
            }
            catch (System.Exception)
            {
            }
            // The recommendation, ROI and feasibility sub-printers are cleared outside the try, so
            // an exception from them reaches the caller.
            recommendationReportPrinter.ClearData();
            summaryReportPrinter.ClearData();
            feasibilityReportPrinter.ClearData();
        }

        /// <summary>
        /// PDF page generator. Each call draws one pass of the section state machine, adds the
        /// footer, increments PageNumber and returns whether Print should open another page. Once
        /// OKToPrint has been cleared, it returns false at once.
        /// </summary>
        bool PrintPages()
        {
            if (!OKToPrint)
                return false;

            // Restores the fixed PDF coordinates, because CheckExtraNotePages, the footer and the
            // layout methods all read these fields.
            LeftMargin = 40;
            RightMargin = 1060;
            TopMargin = 110;
            BottomMargin = 740;
            BottomOfPage = 850;

            bool MorePages = true;

            switch (CurrentSection)
            {
                // The title pass calls SaveAndSend first. If that returns false, OKToPrint becomes
                // false here and on every sub-printer, the title page is still drawn, and the next
                // call returns false at the top, which ends the PDF loop.
                case REPORTSECTION.Title:
                    OKToPrint = mf.SaveAndSend(this);
                    // The extra note pages are counted after SaveAndSend here; the printer handler
                    // does the two in the opposite order.
                    NoOfPages += CheckExtraNotePages();

                    if (!OKToPrint)
                    {
                        summaryReportPrinter.DoNotSave = true;
                        summaryReportPrinter.OKToPrint = false;
                        cooReportPrinter.DoNotSave = true;
                        cooReportPrinter.OKToPrint = false;
                        feasibilityReportPrinter.DoNotSave = true;
                        feasibilityReportPrinter.OKToPrint = false;
                        recommendationReportPrinter.DoNotSave = true;
                        recommendationReportPrinter.OKToPrint = false;
                    }

                    PrintTitlePage();
                    CurrentSection = REPORTSECTION.Recommendation;
                    break;

                case REPORTSECTION.Recommendation:
                    PrintRecommendationPage();
                    CurrentSection = REPORTSECTION.Financial;
                    break;

                // All financial pages are requested from the ROI or COO printer inside this one
                // call, looping until it reports no more. As a result the footer and PageNumber
                // advance only once for the whole section.
                case REPORTSECTION.Financial:
                    while (PrintROISummary()) ;
                    CurrentSection = REPORTSECTION.Feasibility;
                    break;

                // PrintNotes returns false when a block has to wait for a fresh page. The section
                // then stays at Notes and the next call carries on with the remaining notes.
                case REPORTSECTION.Notes:
                    // if the last note has been printed, switch current section to feasibility
                    if (PrintNotes())
                        CurrentSection = REPORTSECTION.Feasibility;
                    break;

                // Feasibility, and any state past it, ends the run when the feasibility printer
                // reports no further page; that also sets ReportComplete.
                default:
                    if (!(MorePages = PrintFeasibilityData()))
                        CurrentSection = REPORTSECTION.ReportComplete;
                    break;
            }
            // The footer and the page counter run after every section, including the title page.
            PrintFooter();
            PageNumber++;

            return MorePages;
        }

        // This event occurs once for every page printed
        //  When the currSection becomes Complete, HasMorePages will be false
        //  which will end the printing process
        void PrintPages(object sender, PrintPageEventArgs e)
        {
            // Printer mode takes the graphics and margins from the event, so the layout follows
            // the printer's page instead of the fixed PDF values.
            replG = e.Graphics;
            LeftMargin = e.MarginBounds.Left;
            RightMargin = e.MarginBounds.Right;
            TopMargin = e.MarginBounds.Top;
            BottomMargin = e.MarginBounds.Bottom;
            BottomOfPage = e.PageBounds.Bottom;

            // Defaults to more pages; only the default branch below can turn HasMorePages false.
            e.HasMorePages = true;

            switch (CurrentSection)
            {
                case REPORTSECTION.Title:
                    // Counts the extra note pages before SaveAndSend, the reverse of the PDF path.
                    // If SaveAndSend returns false, the sub-printers are stopped in the same way.
                    NoOfPages += CheckExtraNotePages();
                    OKToPrint = mf.SaveAndSend(this);
                    if (!OKToPrint)
                    {
                        summaryReportPrinter.DoNotSave = true;
                        summaryReportPrinter.OKToPrint = false;
                        cooReportPrinter.DoNotSave = true;
                        cooReportPrinter.OKToPrint = false;
                        feasibilityReportPrinter.DoNotSave = true;
                        feasibilityReportPrinter.OKToPrint = false;
                        recommendationReportPrinter.DoNotSave = true;
                        recommendationReportPrinter.OKToPrint = false;
                    }

                    PrintTitlePage();
                    CurrentSection = REPORTSECTION.Recommendation;
                    break;

                case REPORTSECTION.Recommendation:
                    PrintRecommendationPage();
                    CurrentSection = REPORTSECTION.Financial;
                    break;

                // Unlike the PDF path, one ROI or COO page is printed per event. The section
                // advances only when the sub-printer reports it has nothing more.
                case REPORTSECTION.Financial:
                    if (!PrintROISummary())
                        CurrentSection = REPORTSECTION.Feasibility;
                    break;

                case REPORTSECTION.Notes:
                    // if the last note has been printed, switch current section to feasibility
                    if (PrintNotes())
                        CurrentSection = REPORTSECTION.Feasibility;
                    break;

                default:
                    // The assignment inside the condition makes the feasibility printer's answer
                    // the value of HasMorePages. A false answer also marks the report complete.
                    if (!(e.HasMorePages = PrintFeasibilityData()))
                        CurrentSection = REPORTSECTION.ReportComplete;
                    break;
            }
            PrintFooter();
            PageNumber++;
        }

        private void PrintFooter()
        {
            string StrToPrint;
            DateTime rightNow = DateTime.Now;
            // The footer sits in the lower half of the band between BottomMargin and BottomOfPage.
            // With the PDF values 740 and 850 the band is 110 high, so the box starts at y = 795
            // and is 55 high, with RightMargin used as its width.
            RectangleF rect = new RectangleF( LeftMargin, BottomMargin + (BottomOfPage - BottomMargin) / 2, RightMargin, (BottomOfPage - BottomMargin) / 2);

            // Customer name, today's long-form date and the page number, separated by four spaces
            // and centred in that box.
            StrToPrint = customerName + "    " + rightNow.ToLongDateString() + "    Page: " + PageNumber.ToString();
            DrawString(StrToPrint, tahoma8pt, Brushes.Black, rect, Centred);
        }

        private void PrintTitlePage()
        {
            // One logo goes at the top-left margin; the other is right-aligned by subtracting its
            // width from RightMargin.
            DrawImage(logos.MiviZa, LeftMargin, TopMargin);
            DrawImage(logos.RentaLia, RightMargin - logos.RentaLia.Width, TopMargin);
            string st = "Customized Fast Charging Solution\n" + "for\n" + customerName + '\n' + projectName;
            // The title box begins one third of the way down to BottomMargin and is one third of
            // it high. With BottomMargin 740, integer division gives y = 246 and height 246.
            Rectangle rect = new Rectangle(LeftMargin, BottomMargin / 3, RightMargin, BottomMargin / 3);
            DrawString(st, tahoma20pt, Brushes.Black, rect, Centred);

            // Address lines are added only when non-empty and each ends in a newline, so blank
            // fields leave no gaps.
            st = customerName + '\n';
            string tmp = companyDetail.Address.Address1;
            if ( tmp.Length > 0 )
                st = st + tmp + '\n';
            tmp = companyDetail.Address.Address2;
            if (tmp.Length > 0)
                st = st + tmp + '\n';
            tmp = companyDetail.Address.City;
            if (tmp.Length > 0)
                st = st + tmp + '\n';
            tmp = companyDetail.Address.State;
            if( tmp.Length > 0 )
                st = st + tmp + '\n';
            tmp = companyDetail.Address.Zip;
            if( tmp.Length > 0 )
                st = st + tmp + '\n';

            // The address block starts three quarters of the way down (740 * 3 / 4 = 555) and is
            // half of RightMargin wide. It is left-aligned because no format is passed.
            rect.Y = BottomMargin*3/4;
            rect.Width = RightMargin/2;
            DrawString(st, tahoma12pt, Brushes.Black, rect);
        }

        /// <summary>
        /// Hands the whole page to the recommendation printer. It receives this report's graphics
        /// and PDF document through the override properties, then loads data for the current
        /// customer and project and draws its title page.
        /// </summary>
        void PrintRecommendationPage()
        {
            MainForm mf = MainForm.getMainForm();
            RentaLiaData contact = mf.contact;

            // let the report know about the Customer associated with 
            // the project (Note that some functions in contact are static 
            // and we don't want to or need to mix up static and instance functions)
            recommendationReportPrinter.CustomerName = contact.customer.Company.Name;
            recommendationReportPrinter.ProjectName = contact.customer.Project.Name;
            recommendationReportPrinter.IsOverridden = true;
            recommendationReportPrinter.OverrideGraphics = replG;
            recommendationReportPrinter.OverridePDFDoc = PdfDoc;
            recommendationReportPrinter.LoadData();
            recommendationReportPrinter.PrintTitlePage();
        }

        // print the next ROI or COO page
        bool PrintROISummary()
        {
            // Asks the ROI or COO printer for its next page and returns whether that printer has
            // any further pages.
            bool MorePages = false;
            MainForm mf = MainForm.getMainForm();
            RentaLiaData contact = mf.contact;

            // Infrastructure scenarios use the COO printer and all others the ROI printer. Both
            // are set up the same way, and LoadData is rerun on every call before the override
            // graphics and PDF document are assigned.
            if (Scenario.IsInfrastructure(contact.customer.Project.Scenario))
            {
                // let the report know about the Customer associated with 
                // the project (Note that some functions in contact are static 
                // and we don't want to or need to mix up static and instance functions)
                cooReportPrinter.SetDefaultVehicles(mf.contact.NumVehicles);
                cooReportPrinter.CustomerName = mf.contact.customer.Company.Name;
                cooReportPrinter.ProjectName = mf.contact.customer.Project.Name;
                cooReportPrinter.LoadData();
                cooReportPrinter.OverrideGraphics = replG;
                cooReportPrinter.OverridePDFDoc = PdfDoc;
                // The sub-printer's answer says whether another financial page remains; the
                // callers leave the Financial section only when it is false.
                MorePages = cooReportPrinter.PrintNextPage();
                
            }
            else
            {
                // let the report know about the Customer associated with 
                // the project (Note that some functions in contact are static 
                // and we don't want to or need to mix up static and instance functions)
                summaryReportPrinter.SetDefaultVehicles(mf.contact.NumVehicles);
                summaryReportPrinter.CustomerName = mf.contact.customer.Company.Name;
                summaryReportPrinter.ProjectName = mf.contact.customer.Project.Name;
                summaryReportPrinter.LoadData();
                summaryReportPrinter.OverrideGraphics = replG;
                summaryReportPrinter.OverridePDFDoc = PdfDoc;
                MorePages = summaryReportPrinter.PrintNextPage();
                
            }

            return MorePages;
        }

        // print the next page of feasibility data
        bool PrintFeasibilityData()
        {
            MainForm mf = MainForm.getMainForm();
            RentaLiaData contact = mf.contact;
            
            // The shift schedule, customer name and output targets are reassigned, and LoadData is
            // rerun, on every feasibility page.
            feasibilityReportPrinter.ShiftSchedule = mf.GetShiftSchedule();
            feasibilityReportPrinter.CustomerName = contact.customer.Company.Name;
            feasibilityReportPrinter.OverrideGraphics = replG;
            feasibilityReportPrinter.OverridePDFDoc = PdfDoc;
            feasibilityReportPrinter.LoadData();

            // Vehicles are added only on the first call: null and unused entries are skipped, and
            // clearing the flag stops later pages from adding the same vehicles again.
            if (FirstFeasibilityPrint)
            {
                FirstFeasibilityPrint = false;
                foreach (VehicleData veh in contact.feasibility.vehicleData)
                {
                    if(veh != null)
                        if (veh.InUse)
                            feasibilityReportPrinter.AddVehicle(veh);
                }
            }

            // True while the feasibility printer has more pages; a false here is what ends the
            // whole report.
            return feasibilityReportPrinter.PrintReportPage();
        }

        // test each note to see if it will actually print, or if it is too long
        // if it doesn't print completely, add it to the no of pages to print
        int CheckExtraNotePages()
        {
            // Dry run of the notes layout that uses CheckBlock, which measures without drawing, to
            // count how many extra pages the notes need. It depends on the fonts from LoadData and
            // on the current margin fields.
            bool Fits = true;
            int noPages = 0;
            NOTESECTION prevNote;

            // noteRect is the full notes area below the 40-unit heading. availRect starts equal to
            // it and shrinks as blocks are placed. With the PDF margins both start at 40,150 with
            // size 1020 by 590.
            Rectangle noteRect = new Rectangle(LeftMargin, TopMargin + 40, RightMargin - LeftMargin, BottomMargin - (TopMargin + 40));
            Rectangle availRect = new Rectangle(LeftMargin, TopMargin + 40, RightMargin - LeftMargin, BottomMargin - (TopMargin + 40));

            MainForm mf = MainForm.getMainForm();
            RentaLiaData contact = mf.contact;
            // prevNote starts as the first note, so if the Company note fails on its very first
            // try the count stops at once with zero extra pages.
            prevNote = CurrentNoteSection = NOTESECTION.CustCompany;
            do
            {
                switch (CurrentNoteSection)
                {
                    case NOTESECTION.CustCompany:
                        if ((Fits = CheckBlock("Company", contact.customer.Company.Detail, ref availRect, tahoma10pt, tahomaBold10pt, Brushes.Black)))
                            CurrentNoteSection = NOTESECTION.CustProject;
                        break;
                    case NOTESECTION.CustProject:
                        if ((Fits = CheckBlock("Project", contact.customer.Project.Detail, ref availRect, tahoma10pt, tahomaBold10pt, Brushes.Black)))
                            CurrentNoteSection = NOTESECTION.CustPrimaryContact;
                        break;
                    case NOTESECTION.CustPrimaryContact:
                        if ((Fits = CheckBlock("Primary Contact", contact.customer.PrimaryContact.Detail, ref availRect, tahoma10pt, tahomaBold10pt, Brushes.Black)))
                            CurrentNoteSection = NOTESECTION.CustContact2;
                        break;
                    case NOTESECTION.CustContact2:
                        if ((Fits = CheckBlock("Secondary Contact", contact.customer.Contact2.Detail, ref availRect, tahoma10pt, tahomaBold10pt, Brushes.Black)))
                            CurrentNoteSection = NOTESECTION.CustContact3;
                        break;
                    case NOTESECTION.CustContact3:
                        if ((Fits = CheckBlock("Other Contact", contact.customer.Contact3.Detail, ref availRect, tahoma10pt, tahomaBold10pt, Brushes.Black)))
                        {
                            // After the customer notes the order branches on the scenario, the
                            // same test PrintNotes and PrintROISummary use.
                            if (Scenario.IsInfrastructure(contact.customer.Project.Scenario))
                            {
                                CurrentNoteSection = NOTESECTION.COOOwnership;
                            }
                            else
                            {
                                CurrentNoteSection = NOTESECTION.ROIProductivity;
                            }
                        }
                        break;
                    case NOTESECTION.COOOwnership:
                        if ((Fits = CheckBlock("Ownership", contact.coo.Ownership.Detail, ref availRect, tahoma10pt, tahomaBold10pt, Brushes.Black)))
                            CurrentNoteSection = NOTESECTION.COOEnergy;
                        break;
                    case NOTESECTION.COOEnergy:
                        if ((Fits = CheckBlock("Energy", contact.coo.Energy.Detail, ref availRect, tahoma10pt, tahomaBold10pt, Brushes.Black)))
                            CurrentNoteSection = NOTESECTION.COOMaintenance;
                        break;
                    case NOTESECTION.COOMaintenance:
                        if ((Fits = CheckBlock("Maintenance", contact.coo.Maintenance.Detail, ref availRect, tahoma10pt, tahomaBold10pt, Brushes.Black)))
                            CurrentNoteSection = NOTESECTION.COOProductivity;
                        break;
                    case NOTESECTION.COOProductivity:
                        if ((Fits = CheckBlock("Productivity", contact.coo.Productivity.Detail, ref availRect, tahoma10pt, tahomaBold10pt, Brushes.Black)))
                            CurrentNoteSection = NOTESECTION.COOSafety;
                        break;
                    case NOTESECTION.COOSafety:
                        if ((Fits = CheckBlock("Safety", contact.coo.Safety.Detail, ref availRect, tahoma10pt, tahomaBold10pt, Brushes.Black)))
                            CurrentNoteSection = NOTESECTION.NoteComplete;
                        break;
                    // The ROI branch covers seven notes, from Productivity through Investment.
                    case NOTESECTION.ROIProductivity:
                        if ((Fits = CheckBlock("Productivity", contact.roi.Productivity.Detail, ref availRect, tahoma10pt, tahomaBold10pt, Brushes.Black)))
                            CurrentNoteSection = NOTESECTION.ROILabor;
                        break;
                    case NOTESECTION.ROILabor:
                        if ((Fits = CheckBlock("Labor", contact.roi.Labor.Detail, ref availRect, tahoma10pt, tahomaBold10pt, Brushes.Black)))
                            CurrentNoteSection = NOTESECTION.ROIFacility;
                        break;
                    case NOTESECTION.ROIFacility:
                        if ((Fits = CheckBlock("Facility", contact.roi.Facility.Detail, ref availRect, tahoma10pt, tahomaBold10pt, Brushes.Black)))
                            CurrentNoteSection = NOTESECTION.ROIMaintenance;
                        break;
                    case NOTESECTION.ROIMaintenance:
                        if ((Fits = CheckBlock("Maintenance", contact.roi.Maintenance.Detail, ref availRect, tahoma10pt, tahomaBold10pt, Brushes.Black)))
                            CurrentNoteSection = NOTESECTION.ROISafety;
                        break;
                    case NOTESECTION.ROISafety:
                        if ((Fits = CheckBlock("Safety", contact.roi.Safety.Detail, ref availRect, tahoma10pt, tahomaBold10pt, Brushes.Black)))
                            CurrentNoteSection = NOTESECTION.ROIInventory;
                        break;
                    case NOTESECTION.ROIInventory:
                        if ((Fits = CheckBlock("Inventory", contact.roi.Inventory.Detail, ref availRect, tahoma10pt, tahomaBold10pt, Brushes.Black)))
                            CurrentNoteSection = NOTESECTION.ROIInvestment;
                        break;
                    case NOTESECTION.ROIInvestment:
                        if ((Fits = CheckBlock("Investment", contact.roi.Investment.Detail, ref availRect, tahoma10pt, tahomaBold10pt, Brushes.Black)))
                            CurrentNoteSection = NOTESECTION.NoteComplete;
                        break;
                }

                // if the block can't fit, start a new page
                if (!Fits)
                {
                    // only try this once per note - if the entire note can't fit 
                    // on one page, move on to the next
                    if (prevNote == CurrentNoteSection)
                    {
                        // too big has to be skipped or we'll be in a never ending loop
                        CurrentNoteSection = NOTESECTION.NoteComplete;
                    }
                    else
                    {
                        // When a block fails, the switch does not advance, so the same note is
                        // checked again against a fresh full-size area and one page is counted. If
                        // that same note fails again after the reset, the branch above ends the
                        // whole count rather than skipping just that note.
                        noPages++;
                        prevNote = CurrentNoteSection;
                        availRect.Height = noteRect.Height;
                        availRect.Width = noteRect.Width;
                        availRect.X = noteRect.X;
                        availRect.Y = noteRect.Y;
                    }
                }
            } while (CurrentNoteSection != NOTESECTION.NoteComplete);

            // Leaves the note cursor at the first block so the drawing pass begins from the start.
            CurrentNoteSection = NOTESECTION.CustCompany;

            return noPages;
        }

        // print the next note
        bool PrintNotes()
        {
            // Draws one notes page: first the heading, then blocks from CurrentNoteSection onward
            // until one does not fit. Returns true only when every note is done.
            string StrToPrint;
            bool Fits = true;

            // The logo is placed at a fixed 50,50 rather than from the margin fields.
            DrawImage(logos.RentaLia, 50, 50);
            StrToPrint = "Project Notes for " + customerName + " : " + projectName;

            Rectangle rect = new Rectangle(LeftMargin, TopMargin, RightMargin - LeftMargin, 40);
            DrawString(StrToPrint, tahoma20pt, Brushes.Black, rect, Centred);

            // The note area begins 40 units below TopMargin, under the heading box of that height.
            int notesTop = TopMargin + 40;
            Rectangle noteRect = new Rectangle( LeftMargin, notesTop, RightMargin - LeftMargin, BottomMargin - notesTop);
            Rectangle availRect = new Rectangle( LeftMargin, notesTop, RightMargin - LeftMargin, BottomMargin - notesTop);

            MainForm mf = MainForm.getMainForm();
            RentaLiaData contact = mf.contact;
            StrToPrint = "";

            // The loop stops when a block does not fit the space left. CurrentNoteSection stays on
            // that block, so the next page resumes with it.
            do
            {
                switch (CurrentNoteSection)
                {
                    case NOTESECTION.CustCompany:
                        if ((Fits = AddBlock("Company", contact.customer.Company.Detail, ref availRect, tahoma10pt, tahomaBold10pt, Brushes.Black)))
                            CurrentNoteSection = NOTESECTION.CustProject;
                        break;
                    case NOTESECTION.CustProject:
                        if ((Fits = AddBlock("Project", contact.customer.Project.Detail, ref availRect, tahoma10pt, tahomaBold10pt, Brushes.Black)))
                            CurrentNoteSection = NOTESECTION.CustPrimaryContact;
                        break;
                    case NOTESECTION.CustPrimaryContact:
                        if ((Fits = AddBlock("Primary Contact", contact.customer.PrimaryContact.Detail, ref availRect, tahoma10pt, tahomaBold10pt, Brushes.Black)))
                            CurrentNoteSection = NOTESECTION.CustContact2;
                        break;
                    case NOTESECTION.CustContact2:
                        if ((Fits = AddBlock("Secondary Contact", contact.customer.Contact2.Detail, ref availRect, tahoma10pt, tahomaBold10pt, Brushes.Black)))
                            CurrentNoteSection = NOTESECTION.CustContact3;
                        break;
                    case NOTESECTION.CustContact3:
                        if ((Fits = AddBlock("Other Contact", contact.customer.Contact3.Detail, ref availRect, tahoma10pt, tahomaBold10pt, Brushes.Black)))
                        {
                            if (Scenario.IsInfrastructure(contact.customer.Project.Scenario))
                            {
                                CurrentNoteSection = NOTESECTION.COOOwnership;
                            }
                            else
                            {
                                CurrentNoteSection = NOTESECTION.ROIProductivity;
                            }
                        }
                        break;
                    case NOTESECTION.COOOwnership:
                        if ((Fits = AddBlock("Ownership", contact.coo.Ownership.Detail, ref availRect, tahoma10pt, tahomaBold10pt, Brushes.Black)))
                            CurrentNoteSection = NOTESECTION.COOEnergy;
                        break;
                    case NOTESECTION.COOEnergy:
                        if ((Fits = AddBlock("Energy", contact.coo.Energy.Detail, ref availRect, tahoma10pt, tahomaBold10pt, Brushes.Black)))
                            CurrentNoteSection = NOTESECTION.COOMaintenance;
                        break;
                    case NOTESECTION.COOMaintenance:
                        if ((Fits = AddBlock("Maintenance", contact.coo.Maintenance.Detail, ref availRect, tahoma10pt, tahomaBold10pt, Brushes.Black)))
                            CurrentNoteSection = NOTESECTION.COOProductivity;
                        break;
                    case NOTESECTION.COOProductivity:
                        if ((Fits = AddBlock("Productivity", contact.coo.Productivity.Detail, ref availRect, tahoma10pt, tahomaBold10pt, Brushes.Black)))
                            CurrentNoteSection = NOTESECTION.COOSafety;
                        break;
                    case NOTESECTION.COOSafety:
                        if ((Fits = AddBlock("Safety", contact.coo.Safety.Detail, ref availRect, tahoma10pt, tahomaBold10pt, Brushes.Black)))
                            CurrentNoteSection = NOTESECTION.NoteComplete;
                        break;
                    case NOTESECTION.ROIProductivity:
                        if ((Fits = AddBlock("Productivity", contact.roi.Productivity.Detail, ref availRect, tahoma10pt, tahomaBold10pt, Brushes.Black)))
                            CurrentNoteSection = NOTESECTION.ROILabor;
                        break;
                    case NOTESECTION.ROILabor:
                        if ((Fits = AddBlock("Labor", contact.roi.Labor.Detail, ref availRect, tahoma10pt, tahomaBold10pt, Brushes.Black)))
                            CurrentNoteSection = NOTESECTION.ROIFacility;
                        break;
                    case NOTESECTION.ROIFacility:
                        if ((Fits = AddBlock("Facility", contact.roi.Facility.Detail, ref availRect, tahoma10pt, tahomaBold10pt, Brushes.Black)))
                            CurrentNoteSection = NOTESECTION.ROIMaintenance;
                        break;
                    case NOTESECTION.ROIMaintenance:
                        if ((Fits = AddBlock("Maintenance", contact.roi.Maintenance.Detail, ref availRect, tahoma10pt, tahomaBold10pt, Brushes.Black)))
                            CurrentNoteSection = NOTESECTION.ROISafety;
                        break;
                    case NOTESECTION.ROISafety:
                        if ((Fits = AddBlock("Safety", contact.roi.Safety.Detail, ref availRect, tahoma10pt, tahomaBold10pt, Brushes.Black)))
                            CurrentNoteSection = NOTESECTION.ROIInventory;
                        break;
                    case NOTESECTION.ROIInventory:
                        if ((Fits = AddBlock("Inventory", contact.roi.Inventory.Detail, ref availRect, tahoma10pt, tahomaBold10pt, Brushes.Black)))
                            CurrentNoteSection = NOTESECTION.ROIInvestment;
                        break;
                    case NOTESECTION.ROIInvestment:
                        if ((Fits = AddBlock("Investment", contact.roi.Investment.Detail, ref availRect, tahoma10pt, tahomaBold10pt, Brushes.Black)))
                            CurrentNoteSection = NOTESECTION.NoteComplete;
                        break;
                }

                // if the block can't fit, move on to the next
                if (!Fits)
                {
                    // be sure that too big a note doesn't get us in an eternal loop!
                    if (availRect.Equals(noteRect))
                    {
                        // A block that fails in the untouched full area can never fit. It is
                        // skipped by stepping to its successor in the same order as the main
                        // switch, and Fits is set true so filling this page continues.
                        switch (CurrentNoteSection)
                        {
                            case NOTESECTION.CustCompany:
                                CurrentNoteSection = NOTESECTION.CustProject;
                                break;
                            case NOTESECTION.CustProject:
                                CurrentNoteSection = NOTESECTION.CustPrimaryContact;
                                break;
                            case NOTESECTION.CustPrimaryContact:
                                CurrentNoteSection = NOTESECTION.CustContact2;
                                break;
                            case NOTESECTION.CustContact2:
                                CurrentNoteSection = NOTESECTION.CustContact3;
                                break;
                            case NOTESECTION.CustContact3:
                                if (Scenario.IsInfrastructure(contact.customer.Project.Scenario))
                                {
                                    CurrentNoteSection = NOTESECTION.COOOwnership;
                                }
                                else
                                {
                                    CurrentNoteSection = NOTESECTION.ROIProductivity;
                                }
                                break;
                            case NOTESECTION.COOOwnership:
                                CurrentNoteSection = NOTESECTION.COOEnergy;
                                break;
                            case NOTESECTION.COOEnergy:
                                CurrentNoteSection = NOTESECTION.COOMaintenance;
                                break;
                            case NOTESECTION.COOMaintenance:
                                CurrentNoteSection = NOTESECTION.COOProductivity;
                                break;
                            case NOTESECTION.COOProductivity:
                                CurrentNoteSection = NOTESECTION.COOSafety;
                                break;
                            case NOTESECTION.COOSafety:
                                CurrentNoteSection = NOTESECTION.NoteComplete;
                                break;
                            case NOTESECTION.ROIProductivity:
                                CurrentNoteSection = NOTESECTION.ROILabor;
                                break;
                            case NOTESECTION.ROILabor:
                                CurrentNoteSection = NOTESECTION.ROIFacility;
                                break;
                            case NOTESECTION.ROIFacility:
                                CurrentNoteSection = NOTESECTION.ROIMaintenance;
                                break;
                            case NOTESECTION.ROIMaintenance:
                                CurrentNoteSection = NOTESECTION.ROISafety;
                                break;
                            case NOTESECTION.ROISafety:
                                CurrentNoteSection = NOTESECTION.ROIInventory;
                                break;
                            case NOTESECTION.ROIInventory:
                                CurrentNoteSection = NOTESECTION.ROIInvestment;
                                break;
                            case NOTESECTION.ROIInvestment:
                                CurrentNoteSection = NOTESECTION.NoteComplete;
                                break;
                            default:
                                CurrentNoteSection = NOTESECTION.NoteComplete;
                                break;
                        }
                        Fits = true;
                    }
                }
            } while (Fits && CurrentNoteSection != NOTESECTION.NoteComplete);

            // False means a block is waiting for the next page; true means NoteComplete was
            // reached.
            return Fits;
        }


        // change the size of an existing array, retaining the data
        public static System.Array Redim(System.Array origArray, int desiredSize)
        {
            // Creates an array of the same element type and copies the first min(old, new)
            // elements. Growing pads with default values and shrinking drops the tail; for
            // example, an int array {5, 7} redimmed to 3 gives {5, 7, 0}.
            System.Type t = origArray.GetType().GetElementType();
            System.Array newArray = System.Array.CreateInstance(t, desiredSize);
            System.Array.Copy(origArray, 0, newArray, 0, System.Math.Min(origArray.Length, desiredSize));
            return newArray;
        }

        /// <summary>
        /// Turns a note into display lines: the title first, then one entry per newline-separated
        /// piece. Carriage returns and line feeds are removed, and empty pieces become a single
        /// space.
        /// </summary>
        string [] GetNoteLines( string title, string note )
        {
            string [] chkLines = new string[ 1 ];
            chkLines[0] = title;
            int nextIndex = 1;
            int prevIndex = 0;
            char[] trimChars;
            trimChars = new char[2];
            trimChars[0] = '\n';
            trimChars[1] = '\r';

            // all notes have the extra CR's removed
            for (int i = 0; i < note.Length; i++)
            {
                // Each piece runs from prevIndex through the newline, and prevIndex is then set to
                // the newline itself, so every later piece starts with the previous newline; the
                // stripping below removes both. For "ab\ncd" the pieces are "ab\n" and "\ncd".
                if (note.Substring(i, 1) == "\n")
                {
                    chkLines = (string[])LanleNo.ProposalPrinter.Redim(chkLines, nextIndex + 1);
                    chkLines[nextIndex] = note.Substring(prevIndex, i + 1 - prevIndex);
                    nextIndex++;
                    prevIndex = i;
                }
            }
            // Adds the text after the last newline unless that newline was the final character. An
            // empty note gives Substring(0, 0), which later becomes " ". So "ab\ncd" ends as
            // [title, "ab", "cd"].
            if (prevIndex != note.Length - 1)
            {
                chkLines = (string[])LanleNo.ProposalPrinter.Redim(chkLines, nextIndex + 1);
                chkLines[nextIndex] = note.Substring(prevIndex, note.Length - prevIndex);
                nextIndex++;
            }
            int lineNo = 0;
            foreach (string tmpStr in chkLines)
            {
                int potBack = -1;
                int[] fwdIndex = new int[0];

                // strip out the CR's
                // this can be done, because the rest of the algrithm depends on the string splitting
                //   based on the length of the string if it takes more than one line
                do
                {
                    // Records the position of every carriage return or line feed in this line.
                    // Each search starts just past the previous hit and stops when none is found.
                    if( (potBack = tmpStr.IndexOfAny(trimChars, potBack + 1, tmpStr.Length - (potBack+1))) >= 0 )
                    {
                        fwdIndex = (int[])LanleNo.ProposalPrinter.Redim(fwdIndex, fwdIndex.Length + 1);
                        fwdIndex[fwdIndex.Length - 1] = potBack;
                    }
                } while (potBack > -1);
                string rebuilt = tmpStr;
                // Removes characters from the highest recorded index down, so the earlier
                // positions stay valid.
                for (int rebIdx = fwdIndex.Length - 1; rebIdx >= 0; rebIdx--)
                {
                    rebuilt = rebuilt.Remove( fwdIndex[rebIdx],1);
                }
                chkLines[lineNo] = rebuilt;

                // Empty lines become a single space so that nothing empty is passed on to
                // measuring and drawing.
                if (chkLines[lineNo] == "")
                {
                    chkLines[lineNo] = " ";
                }
                lineNo++;
            }
            
            return chkLines;
        }

        /// <summary>
        /// Measures a block and builds its wrapped lines. Lines that fit the rectangle width are
        /// kept as they are, and wider lines are split character by character. Returns the total
        /// height rounded to an int, or -1 when it exceeds the rectangle height. modlines is
        /// appended to, not replaced.
        /// </summary>
        int BlockFits(Rectangle rect, string [] lines, Font selFont, Font titleFont, ref string[] modlines)
        {
            int lineNo = 0;
            float Height = 0;
            SizeF[] keepSizes = new SizeF[0];
            foreach (string line in lines)
            {
                // The first line is the title and is measured in titleFont; the rest are measured
                // in selFont.
                keepSizes = (SizeF[])LanleNo.ProposalPrinter.Redim(keepSizes, keepSizes.Length + 1);
                if (lineNo == 0)
                    keepSizes[keepSizes.Length - 1] = GetStringSize(line, titleFont);
                else
                    keepSizes[keepSizes.Length - 1] = GetStringSize(line, selFont);
                lineNo++;
            }
            lineNo = 0;
            foreach (SizeF sizestr in keepSizes)
            {
                if (sizestr.Width <= rect.Width)
                {
                    modlines = (string[])LanleNo.ProposalPrinter.Redim(modlines, modlines.Length + 1);
                    modlines[modlines.Length - 1] = lines[lineNo];
                    Height += sizestr.Height;
                }
                else
                {
                    // Wrapping adds one character at a time, measured in selFont. When the width
                    // is exceeded, the last character is removed, the piece is emitted, and a new
                    // piece starts with that character. Every emitted piece adds the full height
                    // of the original line.
                    string tmpstr = "";
                    int y = 0;
                    for (; y < lines[lineNo].Length; y++)
                    {
                        tmpstr += lines[lineNo].Substring(y, 1);
                        if (GetStringWidth(tmpstr, selFont) > rect.Width)
                        {
                            tmpstr = tmpstr.Substring(0, tmpstr.Length - 1);
                            modlines = (string[])LanleNo.ProposalPrinter.Redim(modlines, modlines.Length + 1);
                            modlines[modlines.Length - 1] = tmpstr;
                            Height += sizestr.Height;
                                tmpstr = lines[lineNo].Substring(y, 1);
                        }
                    }
                    // Whatever remains after the last break becomes the final piece.
                    if (tmpstr.Length > 0)
                    {
                        modlines = (string[])LanleNo.ProposalPrinter.Redim(modlines, modlines.Length + 1);
                        modlines[modlines.Length - 1] = tmpstr;
                        Height += sizestr.Height;
                    }
                }
                lineNo++;
            }
            // For example, four lines of height 15.5 sum to 62.0, which is returned as 62 when
            // rect.Height is at least that; Convert.ToInt32 rounds rather than truncates.
            if (Height > rect.Height)
                return -1;
            else
                return Convert.ToInt32(Height);
        }

        /// <summary>
        /// Draws lines top to bottom from the rectangle's top-left corner, the title in titleFont
        /// and the rest in selFont. Each step moves down by that line's measured height rounded to
        /// an int, and nothing is clipped to the rectangle.
        /// </summary>
        void DrawNote(Rectangle rect, string[] lines, Font selFont, Font titleFont, Brush selBrush)
        {
            // points for the corners of the cell
            int Xcell = 0, Ycell = 0;
            int lineNo = 0;
            SizeF sizestr;
            Xcell = rect.Left;
            Ycell = rect.Top;
            foreach (string line in lines)
            {
                if (lineNo == 0)
                {
                    DrawString(line, titleFont, selBrush, Xcell, Ycell);
                    sizestr = GetStringSize(line, titleFont);
                }
                else
                {
                    DrawString(line, selFont, selBrush, Xcell, Ycell);
                    sizestr = GetStringSize(line, selFont);
                }
                Ycell += Convert.ToInt32(sizestr.Height);
                lineNo++;
            }
        }

        /// <summary>
        /// Measuring counterpart of AddBlock. A note not flagged UseNoteInSummary takes no space
        /// and counts as fitting; otherwise the block's height, if it fits, is taken off the top of
        /// avail.
        /// </summary>
        bool CheckBlock(string title, ContactDetail dtl, ref Rectangle avail, Font selFont, Font titleFont, Brush selBrush)
        {
            int Height = 0;

            if (dtl.UseNoteInSummary)
            {
                string [] noteLines = new string[0];
                string [] modifiedLines = new string[0];

                noteLines = GetNoteLines( title, dtl.Note );

                // BlockFits returns -1 when the block is too tall, and any result above zero
                // counts as a fit. avail then moves down and shrinks by that height: for example,
                // Y 150 and Height 590 with a 62-high block become Y 212 and Height 528.
                if ((Height = BlockFits(avail, noteLines, selFont, titleFont, ref modifiedLines)) > 0)
                {
                    avail.Y += Height;
                    avail.Height -= Height;
                    return true;
                }
                else
                    return false;
            }
            else
                return true;
        }

        /// <summary>
        /// Same fit test as CheckBlock, but it draws the block at the top of avail before using up
        /// the space.
        /// </summary>
        bool AddBlock(string title, ContactDetail dtl, ref Rectangle avail, Font selFont, Font titleFont, Brush selBrush)
        {
            int Height = 0;

            if (dtl.UseNoteInSummary)
            {
                string [] noteLines = new string [0];
                string [] modifiedLines = new string[0];

                noteLines = GetNoteLines( title, dtl.Note );

                if ((Height = BlockFits(avail, noteLines, selFont, titleFont, ref modifiedLines)) > 0)
                {
                    // Draws modifiedLines, the wrapped lines built by BlockFits, rather than the
                    // raw noteLines.
                    DrawNote(avail, modifiedLines, selFont, titleFont, selBrush);
                    avail.Y += Height;
                    avail.Height -= Height;
                    return true;
                }
                else
                    return false;
            }
            else
                return true;
        }
    }
}
