// Stand-in for the WinSCP .NET assembly (not served): the options, results and file records that
// the program reads and writes around a Session.
using System;
using System.Collections.Generic;

namespace WinSCP
{
    public enum Protocol
    {
        Sftp,
        Ftp,
    }

    /// <summary>Files go byte for byte.</summary>
    public enum TransferMode
    {
        Binary,
    }

    /// <summary>Where and how a Session connects. PortNumber 0 is the protocol's own port (21 or 22).</summary>
    public sealed class SessionOptions
    {
        public Protocol Protocol { get; set; }
        public string HostName { get; set; }
        public int PortNumber { get; set; }
        public string UserName { get; set; }
        public string Password { get; set; }

        /// <summary>How long connecting may take.</summary>
        public TimeSpan Timeout { get; set; } = TimeSpan.FromSeconds(15);

        /// <summary>The SFTP server's key as WinSCP writes it ("ssh-ed25519 255 SHA-256 text" or MD5 "xx:xx:…"); an SFTP session needs it.</summary>
        public string SshHostKeyFingerprint { get; set; }
    }

    public sealed class TransferOptions
    {
        public TransferMode TransferMode { get; set; }
    }

    /// <summary>A failed operation on one file, as the server or the connection reported it.</summary>
    public class SessionRemoteException : Exception
    {
        public SessionRemoteException(string message, Exception innerException)
            : base(message, innerException)
        {
        }
    }

    /// <summary>The outcome of an operation on many files: it goes on past a failed file, and Check throws the first failure.</summary>
    public class OperationResultBase
    {
        internal readonly List<SessionRemoteException> Failures = new List<SessionRemoteException>();

        public bool IsSuccess => Failures.Count == 0;

        public void Check()
        {
            if (!IsSuccess)
                throw Failures[0];
        }
    }

    public sealed class TransferOperationResult : OperationResultBase
    {
        public List<TransferEventArgs> Transfers { get; } = new List<TransferEventArgs>();
    }

    public sealed class RemovalOperationResult : OperationResultBase
    {
    }

    /// <summary>One transferred file: FileName is its source path.</summary>
    public class TransferEventArgs : EventArgs
    {
        public string FileName { get; internal set; }
    }

    /// <summary>Progress of the file being transferred and of the whole operation, each from 0 to 1.</summary>
    public class FileTransferProgressEventArgs : EventArgs
    {
        public string FileName { get; internal set; }
        public double FileProgress { get; internal set; }
        public double OverallProgress { get; internal set; }
    }

    public sealed class RemoteDirectoryInfo
    {
        public List<RemoteFileInfo> Files { get; } = new List<RemoteFileInfo>();
    }

    /// <summary>An entry of a remote folder. An FTP listing carries no access time, so there LastAccessTime is the modification time.</summary>
    public sealed class RemoteFileInfo
    {
        public string Name { get; internal set; }
        public long Length { get; internal set; }
        public DateTime LastWriteTime { get; internal set; }
        public DateTime LastAccessTime { get; internal set; }
        internal bool IsDirectory;
    }
}
