// Plain stand-in for another program's COM automation classes, which the program drives by COM
// (DatabaseScripts*, the main window, GridViewerForm). COM and that host program are not here and the
// host is not rebuilt: these classes keep what the program sets, and since no host answers, opening
// a document opens none (Count stays 0, which the callers treat as a failed sign-in) and a command
// sent to it throws. Declared in the global namespace, where the program names them.
using System;
using System.Collections.Generic;

/// <summary>A document of the host program: Title names it, Open with no command signs in to it.</summary>
public interface IDocumentItem
{
    string Title { get; set; }
    int Position { get; set; }
    int Count { get; }

    void Open(object command = null, object extra = null, object mode = null, object options = null);

    void Close();
}

/// <summary>A group of the host's records: Key is its document, Items its records.</summary>
public interface IItemGroup
{
    object Key { get; set; }
    List<object> Items { get; }
}

/// <summary>A record of the host's task form: its caption, its group and its named fields.</summary>
public interface IFormWindow
{
    string Caption { get; set; }
    object ActiveItem { get; set; }

    ComField Menu(string name);
}

public class ComApplication : IDocumentItem
{
    public string Title { get; set; }
    public int Position { get; set; }

    /// <summary>The open documents: none, as no host program answers here.</summary>
    public int Count => 0;

    /// <summary>With no command, signs in to the document Title names; with one, runs it on the open document.</summary>
    public void Open(object command = null, object extra = null, object mode = null, object options = null)
    {
        if (command is string text && text.Length > 0)
            throw new InvalidOperationException("No document is open: the host program that runs \"" + text + "\" is not on this machine.");
    }

    public void Close()
    {
    }

    public void Save()
    {
    }

    public void Refresh()
    {
    }

    public void Commit()
    {
    }

    public void ToggleTransaction()
    {
    }

    public void ResetScripts()
    {
    }
}

public class ComSession : IItemGroup
{
    public object Key { get; set; }
    public List<object> Items { get; } = new List<object>();
}

public class ComTaskRecord : IFormWindow
{
    private readonly Dictionary<string, ComField> fields = new Dictionary<string, ComField>();

    public string Caption { get; set; }
    public object ActiveItem { get; set; }

    public ComField Menu(string name)
    {
        if (!fields.TryGetValue(name, out ComField field))
            fields[name] = field = new ComField();
        return field;
    }
}

/// <summary>One named field of a task record.</summary>
public class ComField
{
    public object Value { get; set; }
}
