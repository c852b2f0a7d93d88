/*
 * Adds and removes Windows firewall exceptions through the COM interfaces of the firewall type
 * library. OpenPort opens one TCP port and swallows every error, while openFirewall and
 * closeFirewall add or remove an authorized application plus two UDP ports and let failures
 * propagate. Both private methods first call setProfile, which builds a manager through
 * getInstance and caches the current profile in fwProfile; their later steps read that field.
 * closeFirewall takes the application path from getImageFilename, and Remove matches on that
 * string, so it must equal the path given to openFirewall.
 */
using System;
using System.Runtime.InteropServices;	/// TypeIdentifier
using NetFwTypeLib;	/// FW
using System.Reflection;
using Microsoft.Win32;

namespace TalneDex.FirewallMGR
{
    public class Firewall
    {
        /// <summary>
        /// This field is null until setProfile runs, and every read of it comes after a setProfile
        /// call in the same method.
        /// </summary>
        protected INetFwProfile fwProfile = null;      
        /// <summary>
        /// closeFirewall removes only indexes 0 and 1, so the array needs at least two entries; any
        /// further entries would be opened by openFirewall but left open.
        /// </summary>
        protected int[] discoPorts = new int[] { 53504, 53505 };
     /// <summary>
        /// Opens a port in the Windows firewall
        /// </summary>
        /// <param name="port">The port number to open</param>
        /// <param name="id">The name to associate with the open port</param>
        public void OpenPort(int port, string id)
        {
            INetFwMgr icurMgr = null;
            // Type.GetTypeFromProgID yields null when the ProgID is not registered, and
            // CreateInstance then throws, so a missing firewall component ends the call here with
            // no sign to the caller.
            try
            {
                Type objectType = Type.GetTypeFromProgID("HNetCfg.FwMgr");
                icurMgr = (INetFwMgr)Activator.CreateInstance(objectType);
            }
            catch (Exception)
            {
                return;
            }

            // Any failure while building or adding the port is caught and dropped, so the caller
            // cannot tell whether the port was opened.
            try
            {
                INetFwProfile profile = null;
                INetFwOpenPort port2;
                
                Type tFwOpenPort = Type.GetTypeFromProgID("HNetCfg.FWOpenPort");
                port2 = (INetFwOpenPort)Activator.CreateInstance(tFwOpenPort);
                profile = icurMgr.LocalPolicy.CurrentProfile;
                port2.Scope = NetFwTypeLib.NET_FW_SCOPE_.NET_FW_SCOPE_ALL;
                port2.Enabled = true;
                port2.Name = id;
                port2.Port = port;
                // For example, OpenPort(8080, "Web") adds an enabled TCP entry named Web on port
                // 8080 with scope all.
                port2.Protocol = NetFwTypeLib.NET_FW_IP_PROTOCOL_.NET_FW_IP_PROTOCOL_TCP;
                profile.GloballyOpenPorts.Add(port2);
            }
            catch (Exception)
            {
            }
        }

        private void openFirewall(string AssemblyName)
        {
            // This refreshes fwProfile before use; the method has no catch, so COM or cast
            // failures reach the caller.
            setProfile();

            /// Add RVP as an Authorized Application
            INetFwAuthorizedApplications auApps = fwProfile.AuthorizedApplications;
            INetFwAuthorizedApplication auApp = (INetFwAuthorizedApplication)getInstance("INetAuthApp");
            auApp.Name = "TalneDex";
            auApp.ProcessImageFileName = AssemblyName;
            auApps.Add(auApp);
            // Clearing the local drops only this method's reference; the entry stays in the
            // firewall.
            auApps = null;

            /// Add a Globally Open Port (Discovery Ports) 
            INetFwOpenPorts opPorts = fwProfile.GloballyOpenPorts;
            INetFwOpenPort opPort;

            // A new port object is made for each entry, and Scope and Enabled are not set here as
            // they are in OpenPort, so they keep the object's own defaults.
            foreach (int port in discoPorts)
            {
                opPort = (INetFwOpenPort)getInstance("INetOpenPort");
                opPort.Port = port;
                opPort.Protocol = NetFwTypeLib.NET_FW_IP_PROTOCOL_.NET_FW_IP_PROTOCOL_UDP;
                opPort.Name = "TalneDex";
                opPorts.Add(opPort);
            }

            opPorts = null;
        }

        private void closeFirewall()
        {
            // The path is resolved before any firewall call, so a registry failure stops the
            // method before anything is removed.
            string assembly = getImageFilename();

            setProfile();

            /// remove RVP from Authorized Apps
            INetFwAuthorizedApplications auApps = fwProfile.AuthorizedApplications;
            auApps.Remove(assembly);
            auApps = null;

            /// only close globally open ports
            
            INetFwOpenPorts opPorts = fwProfile.GloballyOpenPorts;
            // UDP must match the protocol openFirewall used for these ports, since removal is
            // keyed on port and protocol.
            opPorts.Remove(discoPorts[0], NetFwTypeLib.NET_FW_IP_PROTOCOL_.NET_FW_IP_PROTOCOL_UDP);
            opPorts.Remove(discoPorts[1], NetFwTypeLib.NET_FW_IP_PROTOCOL_.NET_FW_IP_PROTOCOL_UDP);
            opPorts = null;
        }

        /// <summary>
        /// OpenSubKey returns null for a missing key, which makes GetValue throw; a missing
        /// InstallDir value gives null, and concatenating null yields just "RVP.exe". No separator
        /// is inserted, so InstallDir must end with a backslash: "D:\App\" gives "D:\App\RVP.exe"
        /// but "D:\App" gives "D:\AppRVP.exe".
        /// </summary>
        protected string getImageFilename()
        {
            RegistryKey myLM = Registry.LocalMachine;
            myLM = myLM.OpenSubKey("SOFTWARE\\Company Directory\\AppDir");
            object installDir = myLM.GetValue("InstallDir");
            myLM.Close();

            return (installDir + "RVP.exe");
        }

        protected void setProfile()
        {
            // If getInstance returned null, the cast still passes and the exception comes from
            // manager.LocalPolicy.
            INetFwMgr manager = (INetFwMgr)getInstance("INetFwMgr");
            INetFwPolicy policy = manager.LocalPolicy;
            fwProfile = policy.CurrentProfile;

            manager = null;
            policy = null;
        }

        protected object getInstance(string typeName)
        {
            // Names are compared exactly and case-sensitively; any name other than the three below
            // returns null, which callers cast without a check and only fail on when they use it.
            if (typeName == "INetFwMgr")
            {
                Type type = Type.GetTypeFromCLSID(new Guid("{304CE942-6E39-40D8-943A-B913C40C9CD4}"));
                return Activator.CreateInstance(type);
            }

            if (typeName == "INetAuthApp")
            {
                Type type = Type.GetTypeFromCLSID(new Guid("{EC9846B3-2762-4A6B-A214-6ACB603462D2}"));
                return Activator.CreateInstance(type);
            }

            if (typeName == "INetOpenPort")
            {
                Type type = Type.GetTypeFromCLSID(new Guid("{0CA545C6-37AD-4A6C-BF92-9F7610067EF5}"));
                return Activator.CreateInstance(type);
            }
            return null;
        }
    }
}
