/*
 * Performs schema and permission maintenance on Access databases through the DAO COM library. Each
 * public static method creates a DBEngine from a fixed class ID, takes its first workspace, opens
 * or creates the database, changes it and closes it. Most methods receive a connection-string-like
 * argument, take the password from the text after its last '=', and build a DAO connect string
 * from it. The string overload of TablePermissions opens the database and passes it to the
 * Database overload, which closes it. No step is wrapped in try/finally, so if a DAO call fails
 * part way, the databases already opened are not closed.
 */
using System;
using DAO;

namespace DalteMex
{
    public class DBDAO
    {
        #region Method

        public static void CreateDataBase(string dbName, string dbPassword, string strVariant)
        {
            // Creates the DAO engine through its COM class ID rather than a managed constructor.
            // Every method here repeats this step, so each call works with its own engine.
            DBEngine dbDAO = (DBEngine)Activator.CreateInstance(Type.GetTypeFromCLSID(new Guid("00000100-0000-0010-8000-00AA006D2EA4")));
            _Workspace wspace = dbDAO.Workspaces[0];
            string openStr = "";
            // When the password is empty, only the variant is passed and the locale argument stays
            // empty. Otherwise the value is read after the last '=' in dbPassword, located by
            // searching for the next ';'. The input must contain both characters in that order, or
            // IndexOf or Substring throws.
            if (dbPassword != "")
            {
                int intPreNo = dbPassword.LastIndexOf("=");
                int intAfterNo = dbPassword.IndexOf(";", intPreNo);
                string password = dbPassword.Substring(intPreNo + 1, intAfterNo - intPreNo);
                // The extracted password is appended to a fixed locale prefix to form the second
                // argument of CreateDatabase.
                openStr = ";LANGID=0x0411;CP=932;COUNTRY=0;PWD=" + password;
            }
            dbDAO.CreateDatabase(dbName, openStr, strVariant);
        }

        #endregion

        #region Method

        /// <summary>
        /// Sets container-level permissions for four users according to optionString, which may be
        /// "1", "2" or "3". Any other value changes nothing but still closes dB. Permissions are
        /// set on each container, not on its documents. The document loop only repeats the same
        /// assignments once per document, so a container with no documents is left untouched.
        /// </summary>
        public static void TablePermissions(Database dB, string tableName, string user1, string user2, string user3, string user4, string optionString)
        {
            DBEngine dbDAO = (DBEngine)Activator.CreateInstance(Type.GetTypeFromCLSID(new Guid("00000100-0000-0010-8000-00AA006D2EA4")));
            _Workspace wspace = dbDAO.Workspaces[0];

            foreach (_Container objCont in dB.Containers)
            {
                foreach (_Document objDoc in objCont.Documents)
                {
                    // In DAO, setting UserName selects whose permissions the next Permissions
                    // assignment changes. Each UserName and Permissions pair must therefore stay
                    // in this order, and the Owner assignment takes effect while user2 is
                    // selected.
                    if (optionString == "1")
                    {
                        // Option 1 gives all four users the same permission value on every
                        // container and makes user2 the owner.
                        objCont.UserName = user1;
                        objCont.Permissions = 1048575;
                        objCont.UserName = user2;
                        objCont.Permissions = 1048575;
                        objCont.Owner = user2;
                        objCont.UserName = user3;
                        objCont.Permissions = 1048575;
                        objCont.UserName = user4;
                        objCont.Permissions = 1048575;
                    }
                    else if (optionString == "2")
                    {
                        // Option 2 skips the DataBases and Tables containers. On the others, user1
                        // gets 0 when tableName is empty and nothing otherwise, user2 gets the
                        // option 1 value and ownership, and user3 and user4 get 0.
                        if (objCont.Name != "DataBases" && objCont.Name != "Tables")
                        {
                            objCont.UserName = user1;

                            if (tableName != "")
                            {
                                if (objCont.Name == "Tables")
                                {
                                    if (objDoc.Name.Substring(0, 4) == "MSys")
                                        objCont.Permissions = 1048575;
                                }
                            }
                            else
                                objCont.Permissions = 0;

                            objCont.UserName = user2;
                            objCont.Permissions = 1048575;
                            objCont.Owner = user2;
                            objCont.UserName = user3;
                            objCont.Permissions = 0;
                            objCont.UserName = user4;
                            objCont.Permissions = 0;
                        }
                    }
                    else if (optionString == "3")
                    {
                        // Option 3 gives the "Users" account permission 6 on the DataBases
                        // container and leaves Tables alone. It handles every other container
                        // exactly as option 2 does.
                        if (objCont.Name == "DataBases")
                        {
                            objCont.UserName = "Users";
                            objCont.Permissions = 6;
                        }
                        else if (objCont.Name != "Tables")
                        {
                            objCont.UserName = user1;

                            if (tableName != "")
                            {
                                if (objCont.Name == "Tables")
                                {
                                    if (objDoc.Name.Substring(0, 4) == "MSys")
                                        objCont.Permissions = 1048575;
                                }
                            }
                            else
                                objCont.Permissions = 0;

                            objCont.UserName = user2;
                            objCont.Permissions = 1048575;
                            objCont.Owner = user2;
                            objCont.UserName = user3;
                            objCont.Permissions = 0;
                            objCont.UserName = user4;
                            objCont.Permissions = 0;
                        }
                    }
                }
            }
            // Closes dB once every container and document has been processed.
            dB.Close();
        }
        #endregion

        #region Method

        /// <summary>
        /// Opens sourceDatabase in the first workspace and delegates to the Database overload,
        /// which closes the database once permissions are set.
        /// </summary>
        public static void TablePermissions(string sourceDatabase, string conString, string tableName, string user1, string user2, string user3, string user4, string optionString)
        {
            DBEngine dbDAO = (DBEngine)Activator.CreateInstance(Type.GetTypeFromCLSID(new Guid("00000100-0000-0010-8000-00AA006D2EA4")));
            Workspace wSpace = dbDAO.Workspaces[0];

            string openStr = "";

            // conString must contain an '=' followed later by a ';', or IndexOf or Substring
            // throws before any database is opened; the value after the last '=' becomes the
            // Access password.
            int intPreNo = conString.LastIndexOf("=");
            int intAfterNo = conString.IndexOf(";", intPreNo);
            string workGroup = conString.Substring(intPreNo + 1, intAfterNo - intPreNo);
            openStr = "MS Access;PWD=" + workGroup;

            Database sourceDB = wSpace.OpenDatabase(sourceDatabase, null, null, openStr);

            TablePermissions(sourceDB, tableName, user1, user2, user3, user4, optionString);
        }

        #endregion

        #region Method

        /// <summary>
        /// Copies Description properties from a source table and its fields onto a target table and
        /// its same-named fields. Both databases are opened in the same workspace, each with its
        /// own password, and both are closed at the end.
        /// </summary>
        public static void AppendProperties(
            string sourceDatabase
            , string targetDatabase
            , string sourceTableName
            , string targetTableName
            , string sourcePassWord
            , string targetPassword
            )
        {
            DBEngine dbDAO = (DBEngine)Activator.CreateInstance(Type.GetTypeFromCLSID(new Guid("00000100-0000-0010-8000-00AA006D2EA4")));
            Workspace wspace = dbDAO.Workspaces[0];

            string strtSourceOpenStr = "";
            // Each password argument is parsed separately with the same rule: the value after its
            // last '=', located by searching for the next ';'.
            int intPreNo = sourcePassWord.LastIndexOf("=");
            int intAfterNo = sourcePassWord.IndexOf(";", intPreNo);
            string workGroup = sourcePassWord.Substring(intPreNo + 1, intAfterNo - intPreNo);
            strtSourceOpenStr = "MS Access;PWD=" + workGroup;

            string strtTargetOpenStr = "";
            intPreNo = targetPassword.LastIndexOf("=");
            intAfterNo = targetPassword.IndexOf(";", intPreNo);
            workGroup = targetPassword.Substring(intPreNo + 1, intAfterNo - intPreNo);
            strtTargetOpenStr = "MS Access;PWD=" + workGroup;

            _Database objSourceDB = wspace.OpenDatabase(sourceDatabase, null, null, strtSourceOpenStr);
            _Database objTargetDB = wspace.OpenDatabase(targetDatabase, null, null, strtTargetOpenStr);

            // The target table must exist under targetTableName; the DAO lookup by name raises an
            // error otherwise.
            _TableDef objTargetTableDef = objTargetDB.TableDefs[targetTableName];
            string description;
            _Field srcFld;
            _Field tarFld;
            _Property prop = null;
            // Every source field needs a field with the same name in the target table, because the
            // target field is looked up by that name.
            foreach (_Field srcFldobj in objSourceDB.TableDefs[sourceTableName].Fields)
            {
                srcFld = srcFldobj;
                tarFld = objTargetTableDef.Fields[srcFld.Name];
                // Scans the field's properties for Description before reading it, because reading
                // a property the field lacks raises a DAO error. When found, the value is written
                // to the target field as a new text property.
                foreach (_Property propForSrc in srcFld.Properties)
                {
                    if (propForSrc.Name == "Description")
                    {
                        description = srcFld.Properties["Description"].Value.ToString();
                        prop = tarFld.CreateProperty("Description", DataTypeEnum.dbText, description, null);
                        tarFld.Properties.Append(prop);
                    }
                }
            }

            // Like the field loop, scans for the table's Description before reading it. An existing
            // target Description is overwritten instead of appended.
            bool hasSrcDesc = false;
            foreach (_Property propForTbl in objSourceDB.TableDefs[sourceTableName].Properties)
                if (propForTbl.Name == "Description") hasSrcDesc = true;
            bool hasTarDesc = false;
            foreach (_Property propForTbl in objTargetDB.TableDefs[targetTableName].Properties)
                if (propForTbl.Name == "Description") hasTarDesc = true;
            if (hasSrcDesc && hasTarDesc)
                objTargetDB.TableDefs[targetTableName].Properties["Description"].Value = objSourceDB.TableDefs[sourceTableName].Properties["Description"].Value;
            else if (hasSrcDesc)
            {
                prop = objTargetDB.TableDefs[targetTableName].CreateProperty("Description", DataTypeEnum.dbText, objSourceDB.TableDefs[sourceTableName].Properties["Description"].Value, null);
                objTargetDB.TableDefs[targetTableName].Properties.Append(prop);
            }
            objSourceDB.Close();
            objTargetDB.Close();
        }

        #endregion

        #region Method

        /// <summary>
        /// Renames one field of an existing table in place by assigning its DAO Name, then closes
        /// the database.
        /// </summary>
        public static void RenameColumn(
         string dbName
            , string tableName
            , string oldColumnName
            , string newColumnName
            , string passWord
            )
        {
            DBEngine dbDAO = (DBEngine)Activator.CreateInstance(Type.GetTypeFromCLSID(new Guid("00000100-0000-0010-8000-00AA006D2EA4")));
            Workspace wspace = dbDAO.Workspaces[0];

            string password = "";
            // passWord must contain an '=' followed later by a ';'. The value after the last '='
            // is sent as the Access password.
            int intPreNo = passWord.LastIndexOf("=");
            int intAfterNo = passWord.IndexOf(";", intPreNo);
            string workGroup = passWord.Substring(intPreNo + 1, intAfterNo - intPreNo);
            password = "MS Access;PWD=" + workGroup;
            
            _Database objDB = wspace.OpenDatabase(dbName, null, null, password);

            objDB.TableDefs[tableName].Fields[oldColumnName].Name = newColumnName;
            objDB.Close();
        }
        #endregion

        #region Method

        /// <summary>
        /// Overwrites the Description property of one table. That property must already exist on
        /// the table, because DAO raises an error when the name is missing; AppendProperties is the
        /// method here that creates it.
        /// </summary>
        public static void UpdateTableDescription(
            string sourceDatabase
            , string sourceTableName
            , string Description
            , string sourcePassword
            )
        {
            DBEngine dbDAO = (DBEngine)Activator.CreateInstance(Type.GetTypeFromCLSID(new Guid("00000100-0000-0010-8000-00AA006D2EA4")));
            Workspace wspace = dbDAO.Workspaces[0];
          
            string strtPassword = "";
            // The password comes from sourcePassword with the same '=' and ';' search used by the
            // other methods.
            int intPreNo = sourcePassword.LastIndexOf("=");
            int intAfterNo = sourcePassword.IndexOf(";", intPreNo);
            string workGroup = sourcePassword.Substring(intPreNo + 1, intAfterNo - intPreNo);
            strtPassword = "MS Access;PWD=" + workGroup;

            _Database objSourceDB = wspace.OpenDatabase(sourceDatabase, null, null, strtPassword);

            objSourceDB.TableDefs[sourceTableName].Properties["Description"].Value = Description;

            objSourceDB.Close();
        }

        #endregion

        #region Method

        /// <summary>
        /// Renames a table by assigning its DAO Name.
        /// </summary>
        public static void RenameTable(string sourceDatabase
            , string sourceTableName
            , string newTableName
            , string sourcePassword
            )
        {
            DBEngine dbDAO = (DBEngine)Activator.CreateInstance(Type.GetTypeFromCLSID(new Guid("00000100-0000-0010-8000-00AA006D2EA4")));
            Workspace wspace = dbDAO.Workspaces[0];
            
            string strtPassword = "";
            int intPreNo = sourcePassword.LastIndexOf("=");
            int intAfterNo = sourcePassword.IndexOf(";", intPreNo);
            string workGroup = sourcePassword.Substring(intPreNo + 1, intAfterNo - intPreNo);
            strtPassword = "MS Access;PWD=" + workGroup;

            _Database objSourceDB = wspace.OpenDatabase(sourceDatabase, null, null, strtPassword);

            objSourceDB.TableDefs[sourceTableName].Name = newTableName;
            // Refreshes TableDefs so the collection reflects the new name before the database is
            // closed.
            objSourceDB.TableDefs.Refresh();
            objSourceDB.Close();
        }
        #endregion
    }
}
