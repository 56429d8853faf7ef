// Stand-in for the WinSCP .NET assembly (not served): the file operations on the server, handed on
// to FluentFTP for FTP and to SSH.NET for SFTP.
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using FluentFTP;
using Renci.SshNet;

namespace WinSCP
{
    internal interface IRemote : IDisposable
    {
        IEnumerable<RemoteFileInfo> List(string directory);
        void Upload(string localPath, string remotePath, Action<double> progress);
        void Download(string remotePath, string localPath, Action<double> progress);
        void Delete(string remotePath);
        void CreateDirectory(string remotePath);
    }

    internal sealed class FtpRemote : IRemote
    {
        private readonly FtpClient client;

        internal FtpRemote(SessionOptions options)
        {
            client = new FtpClient(options.HostName, options.UserName, options.Password, options.PortNumber == 0 ? 21 : options.PortNumber);
            // Timeout bounds only connecting here, while WinSCP's own Timeout is how long it waits
            // for any server response.
            client.Config.ConnectTimeout = (int)options.Timeout.TotalMilliseconds;
            client.Connect();
        }

        public IEnumerable<RemoteFileInfo> List(string directory) =>
            client.GetListing(directory).Select(item => new RemoteFileInfo
            {
                Name = item.Name,
                Length = item.Size,
                LastWriteTime = item.Modified,
                LastAccessTime = item.Modified,
                IsDirectory = item.Type == FtpObjectType.Directory,
            });

        public void Upload(string localPath, string remotePath, Action<double> progress)
        {
            var status = client.UploadFile(localPath, remotePath, FtpRemoteExists.Overwrite, false, FtpVerify.None, p => progress(p.Progress / 100));
            if (status != FtpStatus.Success)
                throw new IOException("Upload of " + localPath + " to " + remotePath + " failed.");
        }

        public void Download(string remotePath, string localPath, Action<double> progress)
        {
            var status = client.DownloadFile(localPath, remotePath, FtpLocalExists.Overwrite, FtpVerify.None, p => progress(p.Progress / 100));
            if (status != FtpStatus.Success)
                throw new IOException("Download of " + remotePath + " to " + localPath + " failed.");
        }

        public void Delete(string remotePath) => client.DeleteFile(remotePath);

        public void CreateDirectory(string remotePath) => client.CreateDirectory(remotePath);

        public void Dispose() => client.Dispose();
    }

    internal sealed class SftpRemote : IRemote
    {
        private readonly SftpClient client;

        /// <summary>Connects only to a server whose key matches the fingerprint: its SHA-256 text (the last word of the setting) or its MD5 "xx:xx:…".</summary>
        internal SftpRemote(SessionOptions options)
        {
            string fingerprint = (options.SshHostKeyFingerprint ?? string.Empty).Trim();
            if (fingerprint.Length == 0)
                throw new ArgumentException("SessionOptions.SshHostKeyFingerprint has to be set for SFTP.");
            string expected = fingerprint.Split(' ').Last().TrimEnd('=');
            client = new SftpClient(options.HostName, options.PortNumber == 0 ? 22 : options.PortNumber, options.UserName, options.Password);
            client.ConnectionInfo.Timeout = options.Timeout;
            client.HostKeyReceived += (sender, e) =>
                e.CanTrust = expected == e.FingerPrintSHA256.TrimEnd('=') || string.Equals(expected, e.FingerPrintMD5, StringComparison.OrdinalIgnoreCase);
            client.Connect();
        }

        /// <summary>
        /// The listing drops the . and .. entries, whereas WinSCP's own ListDirectory keeps the ..
        /// entry and marks it IsParentDirectory.
        /// </summary>
        public IEnumerable<RemoteFileInfo> List(string directory) =>
            client.ListDirectory(directory).Where(file => file.Name != "." && file.Name != "..").Select(file => new RemoteFileInfo
            {
                Name = file.Name,
                Length = file.Length,
                LastWriteTime = file.LastWriteTime,
                LastAccessTime = file.LastAccessTime,
                IsDirectory = file.IsDirectory,
            });

        public void Upload(string localPath, string remotePath, Action<double> progress)
        {
            using (var stream = File.OpenRead(localPath))
            {
                long length = Math.Max(stream.Length, 1);
                client.UploadFile(stream, remotePath, true, sent => progress((double)sent / length));
            }
        }

        public void Download(string remotePath, string localPath, Action<double> progress)
        {
            long length = Math.Max(client.Get(remotePath).Length, 1);
            using (var stream = File.Create(localPath))
                client.DownloadFile(remotePath, stream, received => progress((double)received / length));
        }

        public void Delete(string remotePath) => client.DeleteFile(remotePath);

        public void CreateDirectory(string remotePath) => client.CreateDirectory(remotePath);

        public void Dispose() => client.Dispose();
    }
}
