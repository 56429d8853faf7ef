// Stand-in for the WinSCP .NET assembly (not served): the Session the program opens, lists, sends,
// fetches and removes files with. The work goes to FluentFTP (FTP) or SSH.NET (SFTP), see Remote.cs.
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Text.RegularExpressions;

namespace WinSCP
{
    /// <summary>
    /// One connection. A source path may end in a mask (* and ?) that picks many files; a target
    /// path that ends in / (remote), \ (local), * or names a local folder takes each file under its
    /// own name. An operation on many files goes on past a failed one; its result holds the failures.
    /// </summary>
    public sealed class Session : IDisposable
    {
        private IRemote remote;

        public event EventHandler<FileTransferProgressEventArgs> FileTransferProgress;

        private IRemote Opened => remote ?? throw new InvalidOperationException("Session is not opened");

        public void Open(SessionOptions sessionOptions)
        {
            if (remote != null)
                throw new InvalidOperationException("Session is already opened");
            remote = sessionOptions.Protocol == Protocol.Ftp ? new FtpRemote(sessionOptions) : (IRemote)new SftpRemote(sessionOptions);
        }

        /// <summary>
        /// options is ignored, so the transfer mode has no effect here, unlike WinSCP, which
        /// applies it; a mask also picks only files, where WinSCP takes matching folders with their
        /// contents.
        /// </summary>
        public TransferOperationResult PutFiles(string localPath, string remotePath, bool remove = false, TransferOptions options = null)
        {
            string folder = Path.GetDirectoryName(localPath);
            string mask = Path.GetFileName(localPath);
            IList<string> sources = !HasMask(mask) ? new[] { localPath }
                : Directory.Exists(folder) ? Directory.GetFiles(folder, mask) : new string[0];
            return Transfer(sources, source => Target(remotePath, Path.GetFileName(source), false), Opened.Upload, remove ? File.Delete : (Action<string>)null);
        }

        /// <summary>
        /// As with PutFiles, options is ignored and a mask skips folders (see Matches), while
        /// WinSCP transfers matching folders with their contents.
        /// </summary>
        public TransferOperationResult GetFiles(string remotePath, string localPath, bool remove = false, TransferOptions options = null)
        {
            IList<string> sources = Matches(remotePath).ToList();
            return Transfer(sources, source => Target(localPath, source.Substring(source.LastIndexOf('/') + 1), true), Opened.Download, remove ? Opened.Delete : (Action<string>)null);
        }

        public RemoteDirectoryInfo ListDirectory(string path)
        {
            var info = new RemoteDirectoryInfo();
            info.Files.AddRange(Opened.List(path));
            return info;
        }

        /// <summary>
        /// A mask matches no folder here and Delete removes only files, while WinSCP's RemoveFiles
        /// removes a folder with all it holds.
        /// </summary>
        public RemovalOperationResult RemoveFiles(string path)
        {
            var result = new RemovalOperationResult();
            foreach (string file in Matches(path).ToList())
            {
                try
                {
                    Opened.Delete(file);
                }
                catch (Exception ex)
                {
                    result.Failures.Add(new SessionRemoteException(ex.Message, ex));
                }
            }
            return result;
        }

        public void RemoveFile(string path) => Opened.Delete(path);

        public void CreateDirectory(string path) => Opened.CreateDirectory(path);

        public void Dispose()
        {
            remote?.Dispose();
            remote = null;
        }

        private static bool HasMask(string name) => name.IndexOfAny(new[] { '*', '?' }) >= 0;

        /// <summary>The remote path itself, or the files of its folder that match its mask.</summary>
        private IEnumerable<string> Matches(string remotePath)
        {
            int slash = remotePath.LastIndexOf('/');
            string mask = remotePath.Substring(slash + 1);
            if (!HasMask(mask))
                return new[] { remotePath };
            string folder = slash < 0 ? "." : remotePath.Substring(0, slash + 1);
            var pattern = new Regex("^" + Regex.Escape(mask).Replace(@"\*", ".*").Replace(@"\?", ".") + "$");
            return Opened.List(folder).Where(file => !file.IsDirectory && pattern.IsMatch(file.Name)).Select(file => folder + file.Name);
        }

        private static string Target(string target, string name, bool local)
        {
            if (target.EndsWith("*"))
                return target.Substring(0, target.Length - 1) + name;
            if (target.EndsWith("/") || (local && (target.EndsWith("\\") || Directory.Exists(target))))
                return local ? Path.Combine(target, name) : target + name;
            return target;
        }

        private TransferOperationResult Transfer(IList<string> sources, Func<string, string> target, Action<string, string, Action<double>> copy, Action<string> removeSource)
        {
            var result = new TransferOperationResult();
            for (int i = 0; i < sources.Count; i++)
            {
                string source = sources[i];
                int done = i;
                try
                {
                    copy(source, target(source), fraction => FileTransferProgress?.Invoke(this, new FileTransferProgressEventArgs
                    {
                        FileName = source,
                        FileProgress = fraction,
                        OverallProgress = (done + fraction) / sources.Count,
                    }));
                    removeSource?.Invoke(source);
                    result.Transfers.Add(new TransferEventArgs { FileName = source });
                }
                catch (Exception ex)
                {
                    result.Failures.Add(new SessionRemoteException(ex.Message, ex));
                }
            }
            return result;
        }
    }
}
