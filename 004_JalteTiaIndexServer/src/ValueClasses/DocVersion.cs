/*
 * Holds one document version: its metadata, its content in fileData, and the DocVersion fields
 * fulltextContent, preview and sig. Those three have the same type, so each can nest further
 * versions. size is a long, unlike the int size fields of DocInfoDM.
 */
namespace JalteTia.IndexServer
{
  public class DocVersion : ValueClass
  {
    public string accessDateIso;
    public string comment;
    public string contentType;
    public string createDateIso;
    public bool deleted;
    public int encryptionSet;
    public string ext;
    public FileData fileData;
    public DocVersion fulltextContent;
    public string guid;
    public int id;
    public string md5;
    public bool milestone;
    public int ownerId;
    public string ownerName;
    public int pathId;
    public int pathId2;
    public string physPath;
    public DocVersion preview;
    public string previewUrl;
    public DocVersion sig;
    public long size;
    public string tStamp;
    public string updateDateIso;
    public string uploadResult;
    public string url;
    public string version;
    public bool workVersion;
  }
}
