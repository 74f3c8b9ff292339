// Stand-in for the FastReport exports (FastReport.Export.Pdf.PDFExport, FastReport.Export.Email.EmailExport),
// part of the FastReport stand-in described in Report.cs. PDFExport writes the report's prepared data as
// plain text lines into a valid PDF file; EmailExport exports the report through its Export and mails the
// file with the SMTP account given.
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Net;
using System.Net.Mail;
using System.Text;

namespace FastReport
{
    public partial class Report
    {
        public void Export(FastReport.Export.ExportBase export, string fileName) => export.Export(this, fileName);
    }
}

namespace FastReport.Export
{
    public abstract class ExportBase : IDisposable
    {
        internal abstract string Extension { get; }
        public abstract void Export(Report report, string fileName);
        public void Clear() { }
        public void Dispose() { }
    }
}

namespace FastReport.Export.Pdf
{
    public class PDFExport : ExportBase
    {
        /// <summary>
        /// Held only: Export reads none of these four, so the file is always uncompressed Courier
        /// text without embedded fonts, while FastReport applies these options to its output.
        /// </summary>
        public bool PrintOptimized { get; set; }
        public bool EmbeddingFonts { get; set; }
        public bool Compressed { get; set; }
        public bool Background { get; set; }
        internal override string Extension => ".pdf";

        /// <summary>Writes the prepared lines, 60 to an A4 page in 10-point Courier.</summary>
        public override void Export(Report report, string fileName)
        {
            List<string> lines = report.Lines();
            var pages = new List<List<string>>();
            for (int i = 0; i < lines.Count || pages.Count == 0; i += 60) pages.Add(lines.Skip(i).Take(60).ToList());
            var objects = new List<string> { "<< /Type /Catalog /Pages 2 0 R >>", null,
                                             "<< /Type /Font /Subtype /Type1 /BaseFont /Courier /Encoding /WinAnsiEncoding >>" };
            var kids = new List<string>();
            foreach (List<string> page in pages)
            {
                var content = new StringBuilder("BT /F1 10 Tf 12 TL 40 800 Td\n");
                foreach (string l in page)
                    content.Append('(').Append(l.Replace("\\", "\\\\").Replace("(", "\\(").Replace(")", "\\)").Replace("\t", "  ")).Append(") '\n");
                content.Append("ET");
                objects.Add("<< /Length " + Encoding.GetEncoding(1252).GetByteCount(content.ToString()) + " >>\nstream\n" + content + "\nendstream");
                objects.Add("<< /Type /Page /Parent 2 0 R /MediaBox [0 0 595 842] /Resources << /Font << /F1 3 0 R >> >> /Contents " + (objects.Count) + " 0 R >>");
                kids.Add(objects.Count + " 0 R");
            }
            objects[1] = "<< /Type /Pages /Kids [" + string.Join(" ", kids) + "] /Count " + kids.Count + " >>";

            Encoding enc = Encoding.GetEncoding(1252);
            using (var fs = new FileStream(fileName, FileMode.Create))
            {
                var offsets = new List<long>();
                Action<string> write = s => { byte[] b = enc.GetBytes(s); fs.Write(b, 0, b.Length); };
                write("%PDF-1.4\n");
                for (int i = 0; i < objects.Count; i++)
                {
                    offsets.Add(fs.Position);
                    write((i + 1) + " 0 obj\n" + objects[i] + "\nendobj\n");
                }
                long xref = fs.Position;
                write("xref\n0 " + (objects.Count + 1) + "\n0000000000 65535 f \n");
                foreach (long o in offsets) write(o.ToString("0000000000") + " 00000 n \n");
                write("trailer\n<< /Size " + (objects.Count + 1) + " /Root 1 0 R >>\nstartxref\n" + xref + "\n%%EOF\n");
            }
        }
    }
}

namespace FastReport.Export.Email
{
    public class EmailSettings
    {
        public string Host { get; set; } = "";
        public string Address { get; set; } = "";
        public string UserName { get; set; } = "";
        public string Password { get; set; } = "";
        public int Port { get; set; } = 25;
        public bool EnableSSL { get; set; }
    }

    public class EmailExport
    {
        public EmailSettings Account { get; } = new EmailSettings();
        public string Address { get; set; } = "";
        public string Subject { get; set; } = "";
        public string MessageBody { get; set; } = "";
        public ExportBase Export { get; set; }

        /// <summary>Exports the report to a temporary file and mails it as an attachment to Address.</summary>
        public void SendEmail(Report report)
        {
            ExportBase export = Export ?? new Pdf.PDFExport();
            string dir = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"));
            Directory.CreateDirectory(dir);
            string name = Path.GetFileNameWithoutExtension(report.FileName);
            string file = Path.Combine(dir, (name.Length > 0 ? name : "Report") + export.Extension);
            export.Export(report, file);
            using (var msg = new MailMessage(Account.Address, Address, Subject, MessageBody))
            using (var smtp = new SmtpClient(Account.Host, Account.Port) { EnableSsl = Account.EnableSSL })
            {
                if (Account.UserName.Length > 0) smtp.Credentials = new NetworkCredential(Account.UserName, Account.Password);
                msg.Attachments.Add(new Attachment(file));
                smtp.Send(msg);
            }
        }
    }
}
