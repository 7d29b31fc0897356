/*
 * Employee holds a first and last name, a training flag and an employee number taken from a static
 * counter shared by all instances. Each constructor adds one to the counter and takes the new
 * value as the object's number, so the first object built gets 1 and the second gets 2. The
 * counter only increases, so within one run numbers are not repeated. Serialize is a virtual check
 * that both names are non-empty, which derived classes can extend.
 */
using System;
using Microsoft.VisualBasic;

namespace Employee.employees
{
    public class Employee
    {
        // private member variables
        private string m_sFirstName;
        private string m_sLastName;
        private bool m_bVBNETTrained;
        private Int32 m_iEmpNumber;
        /// <summary>
        /// This is shared by every Employee and subclass instance and counts all constructions made
        /// so far.
        /// </summary>
        static Int32 iTotEmployees = 0;

        // Basic parameterless constructor
        public Employee()
        {
            m_sFirstName = "";
            m_sLastName = "";
            m_bVBNETTrained = false;
            m_iEmpNumber = 0;

            // The checked block makes a step past Int32.MaxValue throw OverflowException instead
            // of wrapping to a negative number.
            iTotEmployees = checked(iTotEmployees + 1);
            m_iEmpNumber = iTotEmployees;
        }

        // Constructor that takes populates a first name and last name
        public Employee(string fName, string lName)
        {
            m_sFirstName = "";
            m_sLastName = "";
            m_bVBNETTrained = false;
            m_iEmpNumber = 0;

            // These overwrite the empty defaults set above. A null argument is stored as is, and
            // Serialize treats it like an empty name.
            m_sFirstName = fName;
            m_sLastName = lName;
            iTotEmployees = checked(iTotEmployees + 1);
            m_iEmpNumber = iTotEmployees;
        }

        public virtual bool Serialize()
        {
            // This is a virtual function that can be overridden by a derived class
            if (!string.IsNullOrEmpty(m_sFirstName) && !string.IsNullOrEmpty(m_sLastName))
            {
                return true;
            }
            else
            {
                return false;
            }
        }


        // Basic Public Properties

        public Int32 EmployeeNumber
        {
            // This is a read only property
            get
            {
                // There is no setter, so the number can change only through the constructors.
                return m_iEmpNumber;
            }
        }
        public string FirstName
        {
            get
            {
                return m_sFirstName;
            }
            set
            {
                m_sFirstName = value;
            }
        }
        public string LastName
        {
            get
            {
                return m_sLastName;
            }
            set
            {
                m_sLastName = value;
            }
        }
        public bool VBNet
        {
            get
            {
                return m_bVBNETTrained;
            }
            set
            {
                m_bVBNETTrained = value;
            }
        }
    }
}
