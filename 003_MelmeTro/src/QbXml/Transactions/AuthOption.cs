using System;
using System;

namespace QbXml.Transactions
{
    ///<summary>
    ///Stores an authentication option
    ///</summary>
    internal class AuthOption : System.ICloneable
    {
        #region Fields
        private string name;
        private string value;
        private string description = "";        
        private int authMode;
        #endregion

        #region Constructor
        /// <summary>
        /// Default Constructor
        /// </summary>
        public AuthOption() : this("", "", "", 0)
        {            
        }
        
        /// <summary>
        /// Parameterized constructor
        /// </summary>
        public AuthOption(string name, string value, string description, int authMode)        
        {
            this.name = name;
            this.value = value;
            this.description = description;
            this.SetAuthMode(authMode);
        }

        #region ICloneable Members

        /// <summary>
        /// Creates a shallow copy of the instance using the MemberWiseClone method
        /// </summary>
        /// <returns>object instance to clone</returns>
        public object Clone()
        {
            return this.MemberwiseClone();
        }
        #endregion

        /// <summary>
        /// checks if to objects are identical
        /// </summary>
        /// <param name="obj">object to compare</param>
        /// <returns>true if equal else false</returns>
        public override bool Equals(object obj)
        {
            if (obj is string)
            {
                return this.GetName().Equals(obj);
            }
            else
            {
                return false;
            }
        }
        #endregion

        #region Properties
        /// <summary>
        /// Get and Set for Application ID Property
        /// </summary>                
        public void SetName(string value)
        {
            this.name = value;
        }

        /// <summary>
        /// Get and Set for Country Code Property
        /// </summary>
        public void SetValue(string value)
        {
            this.value = value;
        }

        /// <summary>
        /// Get and Set for Application Name Property
        /// </summary>                
        public void SetDescription(string value)
        {
            this.description = value;
        }

        /// <summary>
        /// Get and Set for Authentication Mode property
        /// </summary>        
        public void SetAuthMode(int value)
        {
            if ((value != 0) && (value != 1))
            {
                throw new QbStatusException(890, "Invalid AuthMode value.");
            }

            authMode = value;
        }
    
        /// <summary>
        /// Get Application ID
        /// </summary>
        public string GetName()
        {
            return name; 
        }
    
        /// <summary>
        /// Get Country Code
        /// </summary>
        public string GetValue()
        {
            return value; 
        }
            
        /// <summary>
        /// Get Application Name
        /// </summary>
        public string GetDescription()
        {
            return description;
        }

        /// <summary>
        /// Get Authentication Mode
        /// </summary>
        public int GetAuthMode()
        {
            return authMode;
        }
        #endregion
    } 
}
