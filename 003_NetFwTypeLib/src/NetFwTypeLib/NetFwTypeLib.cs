/*
 * Declares the COM interfaces and enums that drive the Windows firewall from managed code. A
 * manager object exposes the local policy, the policy exposes the current profile, and the profile
 * exposes collections of globally open ports and authorized applications, which accept entry
 * objects filled in separately. Each interface carries the GUID and dispatch IDs of its COM
 * counterpart. Members not declared here are covered by placeholder methods, so the member order
 * in each interface must follow the COM vtable layout, since calls go through fixed slot
 * positions.
 */
namespace NetFwTypeLib {
    using System;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// Describes one application entry; an object of this kind is filled in and then handed to
    /// INetFwAuthorizedApplications.Add.
    /// </summary>
    [ComImport()]
    [TypeIdentifier()]
    [Guid("B5E64FFA-C2C5-444E-A301-FB5E00018050")]
    public interface INetFwAuthorizedApplication {
        
        [DispId(1)]
        string Name {
            // Strings cross as BSTRs in both directions; In on the setter marks the value as
            // passed into COM only.
            [return: MarshalAs(UnmanagedType.BStr)]
            [DispId(1)]
            get;

            [DispId(1)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }
        
        /// <summary>
        /// The program's image path; INetFwAuthorizedApplications.Remove identifies entries by a
        /// string of this kind.
        /// </summary>
        [DispId(2)]
        string ProcessImageFileName {
            [return: MarshalAs(UnmanagedType.BStr)]
            [DispId(2)]
            get;

            [DispId(2)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }
    }
    
    [ComImport()]
    [TypeIdentifier()]
    [Guid("644EFD52-CCF9-486C-97A2-39F352570B30")]
    public interface INetFwAuthorizedApplications : System.Collections.IEnumerable {
        
        /// <summary>
        /// DispId 2 is kept as in the type library, not numbered from 1; the gap stands for Count.
        /// </summary>
        void _VtblGap1_1();

        /// <summary>
        /// Takes an entry object created on its own and filled in before the call.
        /// </summary>
        [DispId(2)]
        void Add([In()] [MarshalAs(UnmanagedType.Interface)] INetFwAuthorizedApplication app);
        
        [DispId(3)]
        void Remove([In()] [MarshalAs(UnmanagedType.BStr)] string imageFileName);
    }
    
    [ComImport()]
    [TypeIdentifier()]
    [Guid("F7898AF5-CAC4-4632-A2EC-DA06E5111AF2")]
    public interface INetFwMgr {
        
        [DispId(1)]
        INetFwPolicy LocalPolicy {
            [return: MarshalAs(UnmanagedType.Interface)]
            [DispId(1)]
            get;
        }
    }
    
    [ComImport()]
    [TypeIdentifier()]
    [Guid("E0483BA0-47FF-4D9C-A6D6-7741D0B195F7")]
    public interface INetFwOpenPort {
        
        [DispId(1)]
        string Name {
            [return: MarshalAs(UnmanagedType.BStr)]
            [DispId(1)]
            get;

            [DispId(1)]
            [param: In()]
            [param: MarshalAs(UnmanagedType.BStr)]
            set;
        }
        
        /// <summary>
        /// Reserves the two vtable slots of the accessors at dispatch ID 2, so that Protocol stays
        /// at its COM position; the number after the last underscore is the count of slots held.
        /// </summary>
        void _VtblGap1_2();

        [DispId(3)]
        NET_FW_IP_PROTOCOL_ Protocol {
            [DispId(3)]
            get;

            [DispId(3)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// The port is a plain int here, and nothing in the declaration holds it to a range.
        /// </summary>
        [DispId(4)]
        int Port {
            [DispId(4)]
            get;

            [DispId(4)]
            [param: In()]
            set;
        }
        
        [DispId(5)]
        NET_FW_SCOPE_ Scope {
            [DispId(5)]
            get;

            [DispId(5)]
            [param: In()]
            set;
        }
        
        /// <summary>
        /// Holds two slots for the property at dispatch ID 6, so that Enabled lines up with its COM
        /// slots.
        /// </summary>
        void _VtblGap2_2();

        [DispId(7)]
        bool Enabled {
            [DispId(7)]
            get;

            [DispId(7)]
            [param: In()]
            set;
        }
    }
    
    [ComImport()]
    [TypeIdentifier()]
    [Guid("C0E9D7FA-E07E-430A-B19A-090CE82D92E2")]
    public interface INetFwOpenPorts : System.Collections.IEnumerable {
        
        /// <summary>
        /// This is the same single-slot gap as in INetFwAuthorizedApplications, placed ahead of
        /// Add.
        /// </summary>
        void _VtblGap1_1();

        [DispId(2)]
        void Add([In()] [MarshalAs(UnmanagedType.Interface)] INetFwOpenPort Port);
        
        /// <summary>
        /// Entries are matched on port number together with protocol, so both values must equal
        /// those of the port that was added.
        /// </summary>
        [DispId(3)]
        void Remove([In()] int portNumber, [In()] NET_FW_IP_PROTOCOL_ ipProtocol);
    }
    
    [ComImport()]
    [TypeIdentifier()]
    [Guid("D46D2478-9AC9-4008-9DC7-5563CE5536CC")]
    public interface INetFwPolicy {
        
        [DispId(1)]
        INetFwProfile CurrentProfile {
            [return: MarshalAs(UnmanagedType.Interface)]
            [DispId(1)]
            get;
        }
    }
    
    [ComImport()]
    [TypeIdentifier()]
    [Guid("174A0DDA-E9F9-449D-993B-21AB667CA456")]
    public interface INetFwProfile {
        
        /// <summary>
        /// Eleven slots are skipped before GloballyOpenPorts, so none of the profile's earlier
        /// members can be called through this interface.
        /// </summary>
        void _VtblGap1_11();

        [DispId(8)]
        INetFwOpenPorts GloballyOpenPorts {
            [return: MarshalAs(UnmanagedType.Interface)]
            [DispId(8)]
            get;
        }
        
        /// <summary>
        /// One slot separates the open-ports getter from AuthorizedApplications.
        /// </summary>
        void _VtblGap2_1();

        [DispId(10)]
        INetFwAuthorizedApplications AuthorizedApplications {
            [return: MarshalAs(UnmanagedType.Interface)]
            [DispId(10)]
            get;
        }
    }

    /// <summary>
    /// The type library GUID and full name let this enum count as the same type as the matching
    /// enum in other assemblies that embed it.
    /// </summary>
    [TypeIdentifier("58fbcf7c-e7a9-467c-80b3-fc65e8fcca08", "NetFwTypeLib.NET_FW_IP_PROTOCOL_")]
    public enum NET_FW_IP_PROTOCOL_
    {
        /// <summary>
        /// 6 and 17 are the standard IP protocol numbers for TCP and UDP.
        /// </summary>
        NET_FW_IP_PROTOCOL_TCP = 6,
        NET_FW_IP_PROTOCOL_UDP = 17,
        NET_FW_IP_PROTOCOL_ANY = 256,
    }

    [TypeIdentifier("58fbcf7c-e7a9-467c-80b3-fc65e8fcca08", "NetFwTypeLib.NET_FW_SCOPE_")]
    public enum NET_FW_SCOPE_
    {
        /// <summary>
        /// OpenPort assigns NET_FW_SCOPE_ALL (0) to the ports it opens.
        /// </summary>
        NET_FW_SCOPE_ALL = 0,
        NET_FW_SCOPE_LOCAL_SUBNET = 1,
        NET_FW_SCOPE_CUSTOM = 2,
        NET_FW_SCOPE_MAX = 3,
    }
}
