/*
 * Formats an exception, its chain of inner exceptions and optional caller-supplied key/value
 * details into one text report, then appends it to a log file. Publish assembles the whole report
 * in a StringBuilder and hands it to WriteToLog as a single string. The log writer is static, so
 * every instance shares one open file.
 */
using System;
using System.IO;
using System.Text;
using System.Security;
using System.Security.Principal;
using System.Reflection;
using System.Diagnostics;
using System.Collections.Specialized;

namespace Smart.Exception
{
	/// <summary>
	/// Summary description for DefaultPublisher.
	/// </summary>
	public sealed class DefaultPublisher : IExceptionPublisher 
	{

		#region Private Class Variables
		/* **********************************************************************************************
		 * CONSTANTS
		 * **********************************************************************************************/
		private const string TEXT_SEPARATOR = "*********************************************";
		/// <summary>
		/// A relative path, so File.AppendText resolves it against the process's current working
		/// directory.
		/// </summary>
		private const string LOGFILE = "Log.txt";

		/* **********************************************************************************************
		 * MEMBER VARIABLES
		 * **********************************************************************************************/
		private static StreamWriter logWriter = null;

		#endregion

		#region Default Constructor
		/// <summary>
		/// Default Constructor
		/// </summary>
		public DefaultPublisher() 
		{
		}
		#endregion

		#region IExceptionPublisher Members
		public void Publish(System.Exception exception, NameValueCollection additionalInfo) 
		{

			StringBuilder sb = new StringBuilder();

			if (additionalInfo != null) 
			{

				// loop through each additional information
				sb.AppendFormat("{0}General Information {0}{1}{0}Additional Info:", Environment.NewLine, TEXT_SEPARATOR);
				// Enumerating a NameValueCollection yields its keys, and Get returns all values
				// stored under a key joined by commas.
				foreach (string item in additionalInfo) 
				{

					// Display each additional information entry
					sb.AppendFormat("{0}{1}: {2}", Environment.NewLine, item, additionalInfo.Get(item));
				}
				
			}

            if (exception == null)
                sb.AppendFormat("{0}{0}No Exception object has been provided.{0}", Environment.NewLine);
            else
            {
                System.Exception baseException = exception;
                // Numbering starts at the outermost exception, so an exception wrapping one inner
                // exception produces sections "1)" and "2)".
                int currentException = 1;
                do
                {

                    sb.AppendFormat("{0}{0}{1}) Exception Information{0}{2}", Environment.NewLine, currentException.ToString(),
                        TEXT_SEPARATOR);
                    sb.AppendFormat("{0}Exception Type: {1}", Environment.NewLine, baseException.GetType().FullName);

                    // Each public property is written through reflection. InnerException and
                    // StackTrace are skipped here because the loop and the stack-trace section
                    // below handle them.
                    PropertyInfo[] properties = baseException.GetType().GetProperties();
                    foreach (PropertyInfo prop in properties)
                        if (prop.Name != "InnerException" && prop.Name != "StackTrace")
                            if (prop.GetValue(baseException, null) == null)
                                sb.AppendFormat("{0}{1}: NULL", Environment.NewLine, prop.Name);
                            else if (prop.Name == "AdditionalInformation" && baseException is BaseException)
                            {
                                // A BaseException's AdditionalInformation is expanded into key:
                                // value lines rather than printed as the collection's type name.
                                // An empty collection writes nothing.
                                if (prop.GetValue(baseException, null) != null)
                                {
                                    NameValueCollection info = (NameValueCollection)prop.GetValue(baseException, null);
                                    if (info.Count > 0)
                                    {
                                        sb.AppendFormat("{0}AdditionalInformation:", Environment.NewLine);
                                        for (int i = 0; i < info.Count; i++)
                                            sb.AppendFormat("{0}{1}: {2}", Environment.NewLine, info.GetKey(i), info[i]);
                                    }
                                }
                            }
                            else
                                sb.AppendFormat("{0}{1}: {2}", Environment.NewLine, prop.Name, prop.GetValue(baseException, null));

                    // An exception that was never thrown has a null StackTrace, so its section is
                    // left out.
                    if (baseException.StackTrace != null)
                    {
                        sb.AppendFormat("{0}{0}StackTrace Information{0}{1}", Environment.NewLine, TEXT_SEPARATOR);
                        sb.AppendFormat("{0}{1}", Environment.NewLine, baseException.StackTrace);
                    }
                    
                    // The loop continues down the inner-exception chain and stops once there is no
                    // further inner exception.
                    baseException = baseException.InnerException;
                    currentException++;

                } while (baseException != null);

            }

            WriteToLog(sb.ToString());

		}

		#endregion

		#region Private Methods

		private void WriteToLog(string entry) 
		{
			// Only SecurityException is swallowed, so a denied write is lost silently, while other
			// I/O exceptions reach the caller.
			try
			{
				// The writer is opened on first use and then kept open for all later entries.
				// Appending preserves entries from earlier runs.
				if (logWriter == null)
					logWriter = File.AppendText(LOGFILE);
				logWriter.Write(entry);
				// Flushing after every entry puts it on disk even if the writer is never closed.
				logWriter.Flush();
			
			}
			catch (SecurityException) { }
		}

		#endregion		
	}
}
