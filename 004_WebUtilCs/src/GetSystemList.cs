/*
 * Lists the computers of the local network: every computer of every Windows domain or workgroup
 * that the WinNT directory provider reaches. Where it reaches none (or the provider is absent)
 * the list is empty, and callers offer the names typed by hand.
 */
namespace WebUtilCs
{
    using System;
    using System.Collections;
    using System.DirectoryServices;

    public class GetSystemList
    {
        /// <summary>
        /// Computer names, domain by domain, in the order the directory returns them.
        /// </summary>
        public ArrayList ListOfCompOfAllDomain()
        {
            ArrayList computers = new ArrayList();
            try
            {
                using (DirectoryEntry network = new DirectoryEntry("WinNT:"))
                {
                    foreach (DirectoryEntry domain in network.Children)
                    {
                        foreach (DirectoryEntry computer in domain.Children)
                        {
                            if (computer.SchemaClassName == "Computer")
                            {
                                computers.Add(computer.Name);
                            }
                            computer.Dispose();
                        }
                        domain.Dispose();
                    }
                }
            }
            catch (Exception)
            {
            }
            return computers;
        }
    }
}
