/*
 * Wraps an AddressBlock with per-field setters, getters and a LookupField query, and reports
 * errors to an optional IEAddressEvents sink. The constructor creates the block with this instance
 * for both arguments. It then sets all eleven setter targets to empty strings, in the order the
 * setters are declared. Setters and LookupField convert a QbException to InQBException, while
 * getters forward directly. Dispose calls RefreshAddress on the block and drops it, so later calls
 * other than OnError would dereference null.
 */
using System;

namespace nsoftware.InQB
{
    internal class EAddress : QbXml.Transactions.AddressBase, IDisposable
    {
        public EAddress() : this(null)
        {
        }

        /// <summary>
        /// Created by the constructor and set to null by Dispose after RefreshAddress. Getters and
        /// setters use it without a null check.
        /// </summary>
        private QbXml.Transactions.AddressBlock block = null;
        private IEAddressEvents eventSink = null;
        /// <summary>
        /// Exceptions from creating or setting up the block are swallowed. If the AddressBlock
        /// constructor throws, block stays null; if a later setup call fails, the fields after it
        /// are left unset.
        /// </summary>
        public EAddress(IEAddressEvents events)
        {
            eventSink = events;
            try
            {
                this.block = new QbXml.Transactions.AddressBlock(this, this);
                this.block.SetAddressText("");
                this.block.SetOtherText("");
                this.block.SetExtraTag("");
                this.block.SetAddr1("");
                this.block.SetAddr2("");
                this.block.SetAddr3("");
                this.block.SetAddr4("");
                this.block.SetValueText("");
                this.block.SetTagPath("");
                this.block.SetRequiredVersion("");
                this.block.SetRegion("");
            }
            catch (QbXml.Transactions.QbException)
            {
            }
        }

        /// <summary>
        /// A repeat call sees block as null and returns at once.
        /// </summary>
        public void Dispose()
        {
            if (block != null)
            {
                block.RefreshAddress();
                block = null;
            }
        }

        /// <summary>
        /// Neither this nor any other getter has a try block, so a QbException passes through
        /// unwrapped.
        /// </summary>
        public string GetAddress1()
        {
            return block.IsForced();
        }

        public void  SetAddress1(string value)
        {
            try
            {
                this.block.SetAddressText(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        public  void  SetAddress2(string value)
        {
            try
            {
                this.block.SetOtherText(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        public  void  SetCity(string value)
        {
            try
            {
                this.block.SetExtraTag(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        public  string GetAddress2()
        {
            return block.OwnerHasId();
        }

        /// <summary>
        /// SetState, SetPostalCode, SetCountry and SetName write the block's SetAddr1 through
        /// SetAddr4, in that order.
        /// </summary>
        public  void  SetState(string value)
        {
            try
            {
                this.block.SetAddr1(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        public  string GetCity()
        {
            return block.OwnerHasName();
        }

        public  void  SetPostalCode(string value)
        {
            try
            {
                this.block.SetAddr2(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        public  string GetState()
        {
            return block.OwnerHasKey();
        }

        public  void  SetCountry(string value)
        {
            try
            {
                this.block.SetAddr3(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        public  string GetPostalCode()
        {
            return block.OwnerLacksValue();
        }

        public  void  SetName(string value)
        {
            try
            {
                this.block.SetAddr4(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        /// <summary>
        /// Phone, fax, email and contact go to SetValueText, SetTagPath, SetRequiredVersion and
        /// SetRegion. The constructor sets each of these to "" first.
        /// </summary>
        public  void  SetPhone(string value)
        {
            try
            {
                this.block.SetValueText(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        public  void  SetFax(string value)
        {
            try
            {
                this.block.SetTagPath(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        public  void  SetEmail(string value)
        {
            try
            {
                this.block.SetRequiredVersion(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        public  void  SetContact(string value)
        {
            try
            {
                this.block.SetRegion(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        /// <summary>
        /// Unlike the getters, this lookup takes an argument and wraps a QbException from
        /// GetConfigValue in InQBException.
        /// </summary>
        public  string LookupField(string value)
        {
            try
            {
                return this.block.GetConfigValue(value);
            }
            catch (QbXml.Transactions.QbException ex)
            {
                throw new InQBException(ex);
            }
        }

        /// <summary>
        /// The only event this class relays. With no sink, the call does nothing.
        /// </summary>
        public virtual  void OnError(int code,string description)
        {
            if (eventSink != null)
            {
                eventSink.Error(code, description);
            }
        }

    }
}
