/*
 * Extracts the text of a PDF named on the command line and writes it to a text file. Main runs
 * ConvertFromCommandLine while impersonating the current Windows identity. ConvertFromCommandLine
 * first makes sure the app data folder exists. It then splits the first argument into input and
 * output paths, starts PDFNet, deletes any old output and checks that the input exists. Finally it
 * reads the PDF into memory, passes the bytes to GetTextFromPDF and saves the returned string.
 * Each step has its own try block that prints the error and carries on, so a failure in one step
 * only stops the run where a later check returns.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using pdftron;
using pdftron.PDF;
using System;
using System.IO;
using System.Linq;
using System.Security.Principal;

namespace subexe
{
    internal static class Module1
    {
        /// <summary>
        /// Builds the shared application data folder path with a fixed subfolder appended, and
        /// returns null if the lookup throws.
        /// </summary>
        public static string GetAppDataPath()
        {
            string result = null;
            try
            {
                string applicationName = "LetsExtract7";
                result = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) + "\\" + applicationName;
            }
            catch (Exception ex)
            {
                // SetProjectError and ClearProjectError record the exception in the Visual Basic
                // Err object and clear it again, so the exception is swallowed.
                ProjectData.SetProjectError(ex);
                Exception ex2 = ex;
                ProjectData.ClearProjectError();
            }
            return result;
        }

        [STAThread]
        public static void Main()
        {
            WindowsIdentity currentIdentity = WindowsIdentity.GetCurrent();
            // The conversion runs inside the impersonation scope, and disposing it at the end of
            // the block reverts the identity.
            using (currentIdentity.Impersonate())
            {
                ConvertFromCommandLine();
            }
            // The exit code is 0 even when conversion failed, because failures are printed rather
            // than thrown.
            Environment.Exit(0);
        }

        private static void ConvertFromCommandLine()
        {
            try
            {
                // If GetAppDataPath returned null, the create call throws, and the catch below
                // only prints the message.
                if (Directory.Exists(GetAppDataPath()) == false)
                {
                    Directory.CreateDirectory(GetAppDataPath());
                }
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                Exception ex2 = ex;
                Console.WriteLine(ex2.Message);
                ProjectData.ClearProjectError();
            }
            string input_pdf_file = "";
            string output_txt_file = "";
            try
            {
                string[] argsall = System.Environment.GetCommandLineArgs();
                // Element 0 is the program itself, so at least two entries are needed for a real
                // argument.
                if (argsall.Count<string>() < 2)
                    return;
                string args = argsall[1];

                if (!args.Contains("|"))
                    return;
                int intPosDelim = 0;
                // InStr is 1-based. For "C:\a.pdf|C:\b.txt" it returns 9, so Mid(1, 8) gives
                // "C:\a.pdf" and Mid(10) gives "C:\b.txt". Only the first "|" splits the argument,
                // and any later one stays in the output path.
                intPosDelim = Strings.InStr(args, "|", CompareMethod.Binary);
                if (intPosDelim == 0)
                    return;
                input_pdf_file = Strings.Mid(args, 1, checked(intPosDelim - 1));
                output_txt_file = Strings.Mid(args, checked(intPosDelim + 1));
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                Exception ex2 = ex;
                Console.WriteLine(ex2.Message);
                ProjectData.ClearProjectError();
            }
            try
            {
                // The library must be initialized before any PDFDoc is created in GetTextFromPDF.
                PDFNet.Initialize("YOUR_PDFNET_LICENSE_KEY");
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                Exception ex2 = ex;
                Console.WriteLine(ex2.Message);
                ProjectData.ClearProjectError();
            }
            try
            {
                // Removing the old output means a run that fails before writing leaves no text
                // file behind.
                if (File.Exists(output_txt_file))
                {
                    File.Delete(output_txt_file);
                }
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                Exception ex2 = ex;
                Console.WriteLine(ex2.Message);
                ProjectData.ClearProjectError();
            }
            try
            {
                // If parsing threw, input_pdf_file is still empty, so the run ends here with the
                // message.
                if (!File.Exists(input_pdf_file))
                {
                    Console.WriteLine(input_pdf_file + " - is not exists");
                    return;
                }
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                Exception ex2 = ex;
                Console.WriteLine(ex2.Message);
                ProjectData.ClearProjectError();
            }
            try
            {
                byte[] temp = File.ReadAllBytes(input_pdf_file);
                string ss = GetTextFromPDF(temp);
                // The returned text is written even when it is the failure message from
                // GetTextFromPDF.
                File.WriteAllText(output_txt_file, ss);
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                Exception ex2 = ex;
                Console.WriteLine(ex2.Message);
                ProjectData.ClearProjectError();
            }
        }

        public static string GetTextFromPDF(byte[] buf)
        {
            try
            {
                using (pdftron.PDF.PDFDoc myDoc1 = new pdftron.PDF.PDFDoc(buf, buf.Length))
                {
                    // The security handler is set up before pages are read, which lets encrypted
                    // documents be opened.
                    myDoc1.InitSecurityHandler();
                    int pageCount = myDoc1.GetPageCount();
                    string text3 = "";
                    int num4 = pageCount;
                    // Pages are numbered from 1 through pageCount inclusive.
                    for (int j = 1; j <= num4; j = checked(j + 1))
                    {
                        try
                        {
                            pdftron.PDF.Page page1 = myDoc1.GetPage(j);
                            if (object.Equals(page1, (object)null))
                            {
                                Console.WriteLine("Page not found.");
                                // Returns an empty string, which discards the text already
                                // gathered from earlier pages.
                                return "";
                            }
                            using (pdftron.PDF.TextExtractor te = new pdftron.PDF.TextExtractor())
                            {
                                te.Begin(page1);
                                try
                                {
                                    TextExtractor.Word word1;
                                    TextExtractor.Line line1 = te.GetFirstLine();
                                    while (line1.IsValid())
                                    {
                                        word1 = line1.GetFirstWord();
                                        while (word1.IsValid())
                                        {
                                            // Every word is followed by CRLF, so the line "Hello
                                            // world" becomes "Hello\r\nworld\r\n" and line breaks
                                            // are not kept apart from word breaks.
                                            text3 = text3 + word1.GetString() + "\r\n";
                                            word1 = word1.GetNextWord();
                                        }
                                        line1 = line1.GetNextLine();
                                    }
                                }
                                catch (Exception exception7)
                                {
                                    // An error partway through a page keeps the words gathered so
                                    // far and moves on to the next page.
                                    ProjectData.SetProjectError(exception7);
                                    ProjectData.ClearProjectError();
                                }
                            }
                        }
                        catch (Exception exception8)
                        {
                            ProjectData.SetProjectError(exception8);
                            ProjectData.ClearProjectError();
                        }
                    }
                    return text3;
                }
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                Exception ex2 = ex;
                Console.WriteLine(ex2.Message);
                ProjectData.ClearProjectError();
            }
            // This text is reached only when opening or reading the document throws outside the
            // per-page handlers.
            return ("failed to convert (subexe error)");
        }
    }
}
